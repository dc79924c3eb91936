using Android.OS;
using AndroidX.Preference;
using Torrobex.Common;
using Torrobex.Data;
using Torrobex.Resources.Strings;

using Settings = Android.Provider.Settings;

namespace Torrobex.UI
{
    // The call settings fragment class
    internal class CallsFragment : RingtoneFragment
    {
        // Request the permission to draw over other apps
        private async void CallerWindowSettingsClick(object sender, Preference.PreferenceClickEventArgs e)
        {
            // The true argument is passed on as given; its meaning lies in PermissionsRequests.
            await PermissionsRequests.RequestOverlayPermissions(Activity, true);
        }

        // Create the fragment preferences
        public override void OnCreatePreferences(Bundle savedInstanceState, string rootKey)
        {
            // Set before any other setup so the base ringtone fragment treats this screen as the
            // call-ringtone one.
            isRingtone = true;

            // Set the global data store
            HandleDataStore(Resource.Xml.global_calls, SettingsDb.GLOBALSETTINGSID, null);

            // Get the window settings preference
            Preference preference = FindPreference("CALLERWINDOWSETTINGS");

            // The overlay permission shortcut is only offered on API 29 and up while permission is
            // missing; otherwise the item is removed.
            if ((int)Build.VERSION.SdkInt >= 29 && !Settings.CanDrawOverlays(Activity))
            {
                // Add a button to start an intent in the call settings item
                preference.PreferenceClick += CallerWindowSettingsClick;
            }
            else
            {
                PreferenceScreen.RemovePreference(preference);
            }

            // The tone helper is created after the data store, since it shows the stored ringtone.
            toneHelper = new ToneHelper(this);

            toneHelper.ShowSelectedRingtone(SettingsDb.TONECALLRINGTONE);
        }
    }
}
