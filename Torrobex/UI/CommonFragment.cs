using System;

using Android.Content;
using Android.Graphics.Drawables;
using Android.OS;

using AndroidX.Fragment.App;
using AndroidX.Preference;

using Torrobex.Common;
using Torrobex.Data;
using Torrobex.Resources.Strings;
using Torrobex.Shared;

using Com.Elretia.Typeface;

namespace Torrobex.UI
{
    // The common settings fragment class
    internal class CommonFragment : BasePreferenceFragment, ISharedPreferencesOnSharedPreferenceChangeListener
    {
        /// <summary>
        /// Key of the battery and network category that holds the battery optimization item.
        /// </summary>
        private readonly string BATTERYNETWORK = "BATTERYNETWORK";
        private readonly string IGNOREBATTERY = "IGNOREBATTERYOPTIMIZATION";

        // Enable or disable the use of a profile image
        private void EnableDisableProfileImage(string Theme)
        {
            Preference useProfileImg = FindPreference("USEPROFILEIMAGE");

            // The profile image option only applies to the "modern" style and is disabled for all
            // others.
            if (Theme == "modern")
            {
                useProfileImg.Enabled = true;
            }
            else
            {
                useProfileImg.Enabled = false;
            }
        }

        // Set the profile image enbled value on changes
        private void StyleListPreferenceChange(object sender, Preference.PreferenceChangeEventArgs e)
        {
            // When the NameList Preference has changed, update the preference summary
            EnableDisableProfileImage(Convert.ToString(e.NewValue));
        }

        // Update the service life alert
        private void SetServiceAlertValue()
        {
            // Get the time value
            int Value = Convert.ToInt32(SettingsDb.GetGlobalStringValue(SettingsDb.SENDLIFEMINUTES, SettingsDb.DEFAULTSENDLIFEMINUTES));

            // Get the preference object
            ListPreference nameListPreference = (ListPreference)FindPreference(SettingsDb.SENDLIFEMINUTES);

            // Update the preference summary
            nameListPreference.Summary = PreferencesResources.ResourceManager.GetString("SERVICEALERT_" + Value);
        }

        // Set the preference summary after saving the value
        private void SetStyleValue()
        {
            // Get the current value
            string Value = SettingsDb.GetGlobalStringValue(SettingsDb.APPSTYLE, ThemeHelper.DEFAULTAPPSTYLE);

            // Get the ListPreference
            ListPreference nameListPreference = (ListPreference)FindPreference(SettingsDb.APPSTYLE);

            // Update the preference summary
            nameListPreference.Summary = PreferencesResources.ResourceManager.GetString("APPSTYLE_" + Value);

            // Keeps the profile image switch in step with the style that is stored.
            EnableDisableProfileImage(Value);
        }

        // Set the preference summary after saving the value
        private void SetColorValue()
        {
            // Get the current value
            int Value = Convert.ToInt32(SettingsDb.GetGlobalStringValue(SettingsDb.APPCOLOR, "0"));

            // Get the ListPreference
            ListPreference nameListPreference = (ListPreference)FindPreference(SettingsDb.APPCOLOR);

            // Update the preference summary
            nameListPreference.Summary = PreferencesResources.ResourceManager.GetString("APPCOLOR_" + Value);
        }

        // Remove the battery optimization setting
        private void RemoveBattery(PreferenceCategory BatteryNetwork, Preference BatteryOptimization)
        {
            // Used once battery optimization is already ignored, so the prompt is no longer
            // offered.
            BatteryNetwork.RemovePreference(BatteryOptimization);
        }

        // Start an intent to the battery optimization settings
        private void BatteryOptimizationClick(object sender, Preference.PreferenceClickEventArgs e)
        {
            if (!PermissionsRequests.IsIgnoringBatteryOptimizations(Activity))
            {
                // Request code 11 must match the check in OnActivityResult.
                StartActivityForResult(PermissionsRequests.GetBatteryIntent(), 11);
            }
        }

        // Event handler for keep alive service click
        private void KeepAliveClick(object sender, Preference.PreferenceClickEventArgs e)
        {
            // The value read here is the switch state after the click, and the minutes list is
            // enabled only when keep alive is off.
            bool Checked = ((SwitchPreference)e.Preference).Checked;

            // Get the preference object
            ListPreference servicePreference = (ListPreference)FindPreference(SettingsDb.SENDLIFEMINUTES);

            // The send-life interval only matters when the service is not kept alive.
            servicePreference.Enabled = !Checked;
        }

        // Open manufacturer specific settings
        private async void ManufacturerSettingsClick(object sender, Preference.PreferenceClickEventArgs e)
        {
            ManufacturerSettings Settings = new ManufacturerSettings();

            await Settings.StartPowerManagerIntent(Activity, true);
        }

        // Called when an activity is returned
        public override void OnActivityResult(int requestCode, int resultCode, Intent data)
        {
            // Check which request we're responding to
            if (resultCode == (int)Android.App.Result.Ok && requestCode == 11)
            {
                // The new state is checked again, since an OK result alone does not prove
                // optimization is ignored.
                if (PermissionsRequests.IsIgnoringBatteryOptimizations(Activity))
                {
                    // Get the Battery Network category object
                    PreferenceCategory nameBatteryNetwork = (PreferenceCategory)FindPreference(BATTERYNETWORK);

                    // Get the ignore battery optimization object
                    Preference nameIgnoreBattery = (Preference)FindPreference(IGNOREBATTERY);

                    RemoveBattery(nameBatteryNetwork, nameIgnoreBattery);
                }
            }
        }

        // Called on shared preferences changes
        public void OnSharedPreferenceChanged(Android.Content.ISharedPreferences sharedPreferences, string key)
        {
            // Each key refreshes only its own summary; an unknown key does nothing.
            if (key == SettingsDb.APPSTYLE) SetStyleValue();
            if (key == SettingsDb.APPCOLOR) SetColorValue();
            if (key == SettingsDb.SENDLIFEMINUTES) SetServiceAlertValue();
            if (key == SettingsDb.KEEPALIVEENABLED)
            {
                // When nothing is stored, keep alive defaults to on whenever Google Play services
                // are missing.
                Globals.AlwaysConnected = SettingsDb.GetGlobalBoolValue(SettingsDb.KEEPALIVEENABLED, !Globals.GooglePlayServicesAvailable);

                // Update the notification if it is created
                Globals.Notify.UpdateNotification();
            }
        }

        // Create the fragment preferences
        public override void OnCreatePreferences(Bundle savedInstanceState, string rootKey)
        {
            // Set the global data store
            HandleDataStore(Resource.Xml.global_common, SettingsDb.GLOBALSETTINGSID, this);

            // Set the style value
            SetStyleValue();

            // Set the color value
            SetColorValue();

            // Set the service alert value
            SetServiceAlertValue();

            // Set the style list change event
            ListPreference styleList = (ListPreference)FindPreference(SettingsDb.APPSTYLE);
            // Runs before the value is saved, so the profile image switch follows the newly chosen
            // style.
            styleList.PreferenceChange += StyleListPreferenceChange;

            // Get the Battery Network category object
            PreferenceCategory batteryNetwork = (PreferenceCategory)FindPreference(BATTERYNETWORK);

            // Get the keep alive switch object
            SwitchPreference keepAlive = (SwitchPreference)FindPreference(SettingsDb.KEEPALIVEENABLED);

            // Get the NameList Preference object
            ListPreference serviceMinutes = (ListPreference)FindPreference(SettingsDb.SENDLIFEMINUTES);

            // Set the keep alive value
            bool Checked = SettingsDb.GetGlobalBoolValue(SettingsDb.KEEPALIVEENABLED, !Globals.GooglePlayServicesAvailable);
            // The switch is set from the same default as OnSharedPreferenceChanged, so both agree
            // when nothing is stored.
            keepAlive.Checked = Checked;

            // Add a button to start an intent in the keep alive item
            keepAlive.PreferenceClick += KeepAliveClick;

            // Starts in the same state KeepAliveClick keeps it in: disabled whenever keep alive is
            // on.
            serviceMinutes.Enabled = !Checked;

            // Get the manufacturer specific settings
            Preference nameManufacturer = (Preference)FindPreference("MANUFACTURERSETTINGS");

            // Add a button to start an intent in the manufacturer specific setting
            nameManufacturer.PreferenceClick += ManufacturerSettingsClick;

            // Get the ignore battery optimization object
            Preference nameIgnoreBattery = (Preference)FindPreference(IGNOREBATTERY);

            // Check if we allready are ignoring battery optimization
            if (PermissionsRequests.IsIgnoringBatteryOptimizations(Activity))
            {
                // When already ignoring, the item is dropped and no click handler is attached.
                RemoveBattery(batteryNetwork, nameIgnoreBattery);
            }
            else
            {
                // Configure the ignore batter optimization preference
                nameIgnoreBattery.Icon = IconHelper.Drawable(Activity, GoogleMaterial.Icon.GmdBatteryStd, 48, Android.Resource.Color.HoloGreenLight, 0);

                // Add a button to start an intent in the toggle ignore battery optimization item
                nameIgnoreBattery.PreferenceClick += BatteryOptimizationClick;
            }
        }
    }
}
