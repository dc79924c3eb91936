/*
 * Exposes settings stored through SettingsDb as an Android ISharedPreferences, scoped by an id and
 * an optional sub-id that are passed with every read and write. Reads go straight to SettingsDb.
 * Writes go through one DBPreferencesEditor created with the same scope, and its change event is
 * relayed here to every registered listener. Three data-usage keys are stored separately as
 * DataUsage flags through SettingsHelper and are translated to and from string sets.
 */
using System;
using System.Collections.Generic;
using Android.Content;
using Android.OS;
using Torrobex.Communication;
using Torrobex.Data;
using Torrobex.Json;
using Torrobex.Shared;

namespace Torrobex.Preferences
{
    class DBPreference : Java.Lang.Object, ISharedPreferences
    {
        private readonly string id;
        private readonly string subId;
        private readonly DBPreferencesEditor editor;
        private readonly HashSet<ISharedPreferencesOnSharedPreferenceChangeListener> listners;

        internal DBPreference(string Id, string SubId = "")
        {
            id = Id;
            subId = SubId;
            // Edit hands out this single editor every time, so changed keys from separate Edit
            // calls pile up until the next Apply.
            editor = new DBPreferencesEditor(id, subId);
            editor.OnValueChanged += EditorValueChanged;
            listners = new HashSet<ISharedPreferencesOnSharedPreferenceChangeListener>();
        }

        public IDictionary<string, object> All => null;
        public bool Contains(string key) => SettingsDb.ContainsValue(id, subId, key);
        public ISharedPreferencesEditor Edit() => editor;
        public bool GetBoolean(string key, bool defValue) => SettingsDb.GetBoolValue(id, subId, key, defValue);
        public float GetFloat(string key, float defValue) => SettingsDb.GetFloatValue(id, subId, key, defValue);
        public int GetInt(string key, int defValue) => SettingsDb.GetIntegerValue(id, subId, key, defValue);
        public long GetLong(string key, long defValue) => SettingsDb.GetLongValue(id, subId, key, defValue);
        public string GetString(string key, string defValue) => SettingsDb.GetStringValue(id, subId, key, defValue);
        public ICollection<string> GetStringSet(string key, ICollection<string> defValues)
        {
            // For the three data-usage keys the scope and defValues are ignored; the flags are
            // read synchronously and each true flag becomes one fixed word, e.g. Audio and Images
            // set give {"audio", "images"}.
            if (key == SettingsDb.CHATWLANDATAUSAGE || key == SettingsDb.CHATMOBILEDATAUSAGE || key == SettingsDb.CHATROAMINGDATAUSAGE)
            {
                var Helper = new SettingsHelper();
                var Values = AsyncHelper.RunSync(() => Helper.GetDataUsageSettings(key));
                var HSet = new HashSet<string>();
                if (Values.Files) HSet.Add("files");
                if (Values.Audio) HSet.Add("audio");
                if (Values.Video) HSet.Add("video");
                if (Values.Images) HSet.Add("images");
                return HSet;
            }
            else
            {
                // A null default becomes an empty set; otherwise the defaults are copied into a
                // new set before being passed on.
                var Values = defValues == null ? new HashSet<string>() : new HashSet<string>(defValues);
                return SettingsDb.GetStringValues(id, subId, key, Values);
            }
        }
        /// <summary>
        /// Listeners are held in a HashSet, so registering the same listener twice still gives one
        /// callback per changed key.
        /// </summary>
        public void RegisterOnSharedPreferenceChangeListener(ISharedPreferencesOnSharedPreferenceChangeListener listener) => listners.Add(listener);
        public void UnregisterOnSharedPreferenceChangeListener(ISharedPreferencesOnSharedPreferenceChangeListener listener) => listners.Remove(listener);

        private void EditorValueChanged(object sender, string e)
        {
            foreach (var Listner in listners) Listner?.OnSharedPreferenceChanged(this, e);
        }
    }
}
