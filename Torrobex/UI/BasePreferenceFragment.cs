/*
 * Resolves the titles, summaries, dialog texts and list entry labels of an XML-defined preference
 * screen through the app's string resource managers, and binds the screen to a named
 * shared-preferences file. Subclasses call HandleDataStore, which sets the file name, inflates the
 * XML, translates the whole tree and registers an optional change listener. The listener is kept
 * in a field so OnDestroy can unregister it from the same shared preferences.
 */
using System;
using AndroidX.Preference;
using Torrobex.Resources.Strings;

namespace Torrobex.UI
{
    /// <summary>
    /// Base for preference screens; translation is recursive, so nested groups and categories are
    /// covered in a single call on the root screen.
    /// </summary>
    internal class BasePreferenceFragment : PreferenceFragmentCompat
    {
        /// <summary>
        /// Each text the XML holds is treated as a resource key; it is replaced only when a
        /// non-blank translation is found, otherwise the original text stays.
        /// </summary>
        protected void SetLanguagesStrings(PreferenceGroup PreferenceGroup)
        {
            for (int i = 0; i < PreferenceGroup.PreferenceCount; i++)
            {
                Preference preference = PreferenceGroup.GetPreference(i);

                if (!string.IsNullOrWhiteSpace(preference.Title))
                {
                    // ResourceManager.GetString returns null for an unknown key, so the blank
                    // checks cover both missing and empty resources.
                    string strValue = PreferencesResources.ResourceManager.GetString(preference.Title);
                    // Titles and summaries fall back to GlobalResources; dialog texts below are
                    // looked up only in PreferencesResources.
                    if (string.IsNullOrWhiteSpace(strValue))
                        strValue = GlobalResources.ResourceManager.GetString(preference.Title);
                    if (!string.IsNullOrWhiteSpace(strValue))
                        preference.Title = strValue;
                }

                if (!string.IsNullOrWhiteSpace(preference.Summary))
                {
                    string strValue = PreferencesResources.ResourceManager.GetString(preference.Summary);
                    if (string.IsNullOrWhiteSpace(strValue))
                        strValue = GlobalResources.ResourceManager.GetString(preference.Summary);
                    if (!string.IsNullOrWhiteSpace(strValue))
                        preference.Summary = strValue;
                }

                if (preference is EditTextPreference)
                {
                    EditTextPreference editTextPreference = preference as EditTextPreference;
                    if (!string.IsNullOrWhiteSpace(editTextPreference.DialogTitle))
                    {
                        string strValue = PreferencesResources.ResourceManager.GetString(editTextPreference.DialogTitle);
                        if (!string.IsNullOrWhiteSpace(strValue))
                            editTextPreference.DialogTitle = strValue;
                    }
                    if (!string.IsNullOrWhiteSpace(editTextPreference.DialogMessage))
                    {
                        string strValue = PreferencesResources.ResourceManager.GetString(editTextPreference.DialogMessage);
                        if (!string.IsNullOrWhiteSpace(strValue))
                            editTextPreference.DialogMessage = strValue;
                    }
                }

                if (preference is ListPreference)
                {
                    ListPreference listPreference = preference as ListPreference;
                    if (!string.IsNullOrWhiteSpace(listPreference.DialogTitle))
                    {
                        string strValue = PreferencesResources.ResourceManager.GetString(listPreference.DialogTitle);
                        if (!string.IsNullOrWhiteSpace(strValue))
                            listPreference.DialogTitle = strValue;
                    }

                    // Entry labels are rebuilt from the stored entry values rather than the XML
                    // labels, so the values saved to preferences stay untranslated.
                    string[] script = listPreference.GetEntryValues();
                    string[] translation = new string[script.Length];

                    for (int k = 0; k < script.Length; k++)
                    {
                        // Key is the preference key, an underscore and the value: key "VOLUME"
                        // with value "HIGH" looks up "VOLUME_HIGH" and shows "HIGH" if nothing is
                        // found.
                        string strValue = PreferencesResources.ResourceManager.GetString(preference.Key + "_" + script[k]);
                        translation[k] = string.IsNullOrWhiteSpace(strValue) ? script[k] : strValue;
                    }

                    listPreference.SetEntries(translation);
                }

                if (preference is MultiSelectListPreference)
                {
                    MultiSelectListPreference multiSelectListPreference = preference as MultiSelectListPreference;
                    if (!string.IsNullOrWhiteSpace(multiSelectListPreference.DialogTitle))
                    {
                        string strValue = PreferencesResources.ResourceManager.GetString(multiSelectListPreference.DialogTitle);
                        if (!string.IsNullOrWhiteSpace(strValue))
                            multiSelectListPreference.DialogTitle = strValue;
                    }

                    string[] script = multiSelectListPreference.GetEntryValues();
                    string[] translation = new string[script.Length];

                    for (int k = 0; k < script.Length; k++)
                    {
                        // Any multi-select key ending in "DATAUSAGE" shares the "CHATDATAUSAGE"
                        // label set, so "GROUPDATAUSAGE" with value "WIFI" looks up
                        // "CHATDATAUSAGE_WIFI".
                        var key = preference.Key.EndsWith("DATAUSAGE") ? "CHATDATAUSAGE" : preference.Key;
                        string strValue = PreferencesResources.ResourceManager.GetString(key + "_" + script[k]);
                        translation[k] = string.IsNullOrWhiteSpace(strValue) ? script[k] : strValue;
                    }

                    multiSelectListPreference.SetEntries(translation);
                }

                // Runs after the preference's own texts are translated, then descends into its
                // children.
                if (preference is PreferenceGroup)
                    SetLanguagesStrings(preference as PreferenceGroup);
            }
        }

        /// <summary>
        /// Kept so OnDestroy can unregister the same instance that HandleDataStore registered.
        /// </summary>
        Android.Content.ISharedPreferencesOnSharedPreferenceChangeListener listener;

        protected void HandleDataStore(int ResId, string Id, Android.Content.ISharedPreferencesOnSharedPreferenceChangeListener Listener)
        {
            // Must come before AddPreferencesFromResource so the inflated preferences read and
            // write the named file instead of the default one.
            PreferenceManager.SharedPreferencesName = Id;
            AddPreferencesFromResource(ResId);
            // The screen only exists after inflation, so translation has to follow it.
            SetLanguagesStrings(PreferenceScreen);
            listener = Listener;
            // A null listener skips registration, and OnDestroy then skips unregistration too.
            if (listener != null)
                PreferenceManager.SharedPreferences.RegisterOnSharedPreferenceChangeListener(listener);
        }

        public override void OnCreatePreferences(Android.OS.Bundle savedInstanceState, string rootKey)
        {
            //Nothing to do here.
        }

        public override void OnDestroy()
        {
            base.OnDestroy();
            if (listener != null)
                PreferenceManager.SharedPreferences.UnregisterOnSharedPreferenceChangeListener(listener);
        }
    }
}
