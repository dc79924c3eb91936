using Android.OS;
using AndroidX.Preference;
using Torrobex.Shared;

namespace Torrobex.UI
{
    /// <summary>
    /// Help screen; the update check is offered only when Google Play services are available.
    /// </summary>
    internal class HelpFragment : BasePreferenceFragment
    {
        // Request update
        private void UpdatePreferenceClick(object sender, Preference.PreferenceClickEventArgs e)
        {
            // The true argument is passed on as given to UpdateManager.
            UpdateManager UpdateManager = new UpdateManager(Activity as BaseActivity, true);

            UpdateManager.CheckForUpdates();
        }

        // Create the fragment preferences
        public override void OnCreatePreferences(Bundle savedInstanceState, string rootKey)
        {
            // Set the help xml layout source
            AddPreferencesFromResource(Resource.Xml.global_help);

            // Update the language strings
            SetLanguagesStrings(PreferenceScreen);

            // Don't show options when Google Play is not available
            Preference nameUpdate = (Preference)FindPreference("CHECKUPDATE");
            // Without Google Play services the item is removed instead of left without a handler.
            if (Globals.GooglePlayServicesAvailable)
            {
                // Check for updates when the item is clicked
                nameUpdate.PreferenceClick += UpdatePreferenceClick;
            }
            else
            {
                PreferenceScreen.RemovePreference(nameUpdate);
            }
        }
    }
}
