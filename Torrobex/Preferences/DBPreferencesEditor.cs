/*
 * Writes each value straight to SettingsDb under a fixed id and sub-id as soon as a Put method is
 * called, and remembers which keys changed. Apply does no storing; it only raises OnValueChanged
 * for each remembered key, which DBPreference turns into listener callbacks. Data-usage string
 * sets are routed to SettingsHelper as DataUsage flags instead of SettingsDb.
 */
using System;
using System.Collections.Generic;
using Android.Content;
using Torrobex.Communication;
using Torrobex.Data;
using Torrobex.Json;
using Torrobex.Shared;

namespace Torrobex.Preferences
{
    class DBPreferencesEditor : Java.Lang.Object, ISharedPreferencesEditor
    {
        private readonly string id;
        private readonly string subId;
        /// <summary>
        /// Keys written since the last Apply; a key written twice before Apply is reported once.
        /// </summary>
        private readonly HashSet<string> changedValues = new HashSet<string>();
        private void AddChangedKey(string Key)
        {
            if (!changedValues.Contains(Key)) changedValues.Add(Key);
        }

        internal event EventHandler<string> OnValueChanged;

        internal DBPreferencesEditor(string Id, string SubId = "")
        {
            id = Id;
            subId = SubId;
        }

        public void Apply()
        {
            // Listeners are told only at Apply, once per changed key; the set is emptied before they
            // are told, so the next Apply reports only newer writes.
            var Keys = new List<string>(changedValues);
            changedValues.Clear();
            foreach (var Key in Keys) OnValueChanged?.Invoke(this, Key);
        }
        /// <summary>
        /// Drops only the pending change keys; values already written stay in the store and no
        /// event is raised for them.
        /// </summary>
        public ISharedPreferencesEditor Clear()
        {
            changedValues.Clear();
            return this;
        }
        /// <summary>
        /// Put methods have already stored their values, so Commit only reports success and raises
        /// no change events.
        /// </summary>
        public bool Commit() => true;
        public ISharedPreferencesEditor PutBoolean(string key, bool value)
        {
            AddChangedKey(key);
            SettingsDb.SetBoolValue(id, subId, key, value);
            return this;
        }
        public ISharedPreferencesEditor PutFloat(string key, float value)
        {
            AddChangedKey(key);
            SettingsDb.SetFloatValue(id, subId, key, value);
            return this;
        }
        public ISharedPreferencesEditor PutInt(string key, int value)
        {
            AddChangedKey(key);
            SettingsDb.SetIntegerValue(id, subId, key, value);
            return this;
        }
        public ISharedPreferencesEditor PutLong(string key, long value)
        {
            AddChangedKey(key);
            SettingsDb.SetLongValue(id, subId, key, value);
            return this;
        }
        public ISharedPreferencesEditor PutString(string key, string value)
        {
            AddChangedKey(key);
            SettingsDb.SetStringValue(id, subId, key, value);
            return this;
        }
        public ISharedPreferencesEditor PutStringSet(string key, ICollection<string> values)
        {
            AddChangedKey(key);
            if (key == SettingsDb.CHATWLANDATAUSAGE || key == SettingsDb.CHATMOBILEDATAUSAGE || key == SettingsDb.CHATROAMINGDATAUSAGE)
            {
                // Only the four known words set flags and any other entries are dropped, e.g.
                // {"video", "other"} stores only Video as true.
                var Values = new DataUsage() { Files = values.Contains("files"), Audio = values.Contains("audio"), Video = values.Contains("video"), Images = values.Contains("images") };
                var Helper = new SettingsHelper();
                Helper.SetDataUsageSettings(Values, key);
            }
            else
            {
                // Other keys store a copy of the set, with null stored as an empty set.
                var Values = values == null ? new HashSet<string>() : new HashSet<string>(values);
                SettingsDb.SetStringValues(id, subId, key, Values);
            }
            return this;
        }
        public ISharedPreferencesEditor Remove(string key)
        {
            // Removal writes through without recording the key, so Apply raises no event for it.
            SettingsDb.RemoveValue(id, subId, key);
            return this;
        }
    }
}
