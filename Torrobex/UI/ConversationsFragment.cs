using System;
using System.Linq;
using System.Threading.Tasks;
using Android.Content;
using Android.Graphics.Drawables;
using Android.OS;
using Android.Runtime;
using Android.Text;
using Android.Views;
using AndroidX.Core.Content;
using AndroidX.Preference;
using Torrobex.Communication;
using Torrobex.Data;
using Torrobex.Shared;
using Torrobex.Common;

using Settings = Android.Provider.Settings;
using Torrobex.Resources.Strings;

namespace Torrobex.UI
{
    /// <summary>
    /// Conversation settings; lists this fragment as the change listener for the two save-to-album
    /// switches.
    /// </summary>
    internal class ConversationsFragment : BasePreferenceFragment, Preference.IOnPreferenceChangeListener, ISharedPreferencesOnSharedPreferenceChangeListener
    {
        /// <summary>
        /// Set when any data usage key changes, so OnDestroy drops data peers only when needed.
        /// </summary>
        private bool dataUsageChanged;
        /// <summary>
        /// The switch whose save-to-album change is awaiting a permission result.
        /// </summary>
        private SwitchPreference current;

        // Set the save photo/video setting
        private SwitchPreference saveRecordedToAlbum;

        // Set the save photo/video setting
        private SwitchPreference saveReceivedToAlbum;

        // Set the chat lifetime
        private void SetLifetimeValue()
        {
            // Get the current value
            int Value = Convert.ToInt32(SettingsDb.GetGlobalStringValue(SettingsDb.LIFETIME, "0"));

            // Get the NameList Preference object
            ListPreference nameListPreference = (ListPreference)FindPreference(SettingsDb.LIFETIME);

            // Update the preference summary
            nameListPreference.Summary = LifetimeHandler.GetLifeTimeSummary(Value);
        }

        // Set if my own chat messages may be removed from friends
        private void SetDeleteOwnLifetime()
        {
            // A missing setting defaults to false.
            Globals.DeleteOwnLifetime = SettingsDb.GetGlobalBoolValue(SettingsDb.DELETEOWNLIFETIME, false);
        }

        // Add a data usage value to the display list
        private string AddDataUsage(string mediaUsages, bool valueEnabled, string resourceValue)
        {
            // Items are joined with ", ", so images and video give "images, video".
            if (valueEnabled)
            {
                if (!string.IsNullOrWhiteSpace(mediaUsages)) mediaUsages += ", ";
                mediaUsages += resourceValue;
            }

            return mediaUsages;
        }

        // Set the data usages summary
        private void SetDataUsages(string key)
        {
            // Create a settings helper object
            SettingsHelper Helper = new SettingsHelper();

            // Get the current data usage setting
            DataUsage Value = AsyncHelper.RunSync(() => { return Helper.GetDataUsageSettings(key); });

            // Get the NameList Preference object
            MultiSelectListPreference multiSelectPreference = (MultiSelectListPreference)FindPreference(key);

            // None selected gets its own summary instead of an empty string.
            if (!Value.Audio && !Value.Video && !Value.Images && !Value.Files)
            {
                // No media possible to receive selected
                multiSelectPreference.Summary = PreferencesResources.DatausageNomedia;
                return;
            }

            // All four selected are summed up by one text instead of a list.
            if (Value.Audio && Value.Video && Value.Images && Value.Files)
            {
                // All media may be accessed
                multiSelectPreference.Summary = PreferencesResources.DatausageAllmedia;
                return;
            }

            string mediaUsages = string.Empty;

            // The order is fixed as images, audio, video, files, whatever order they were picked
            // in.
            mediaUsages = AddDataUsage(mediaUsages, Value.Images, PreferencesResources.CHATDATAUSAGE_images);
            mediaUsages = AddDataUsage(mediaUsages, Value.Audio, PreferencesResources.CHATDATAUSAGE_audio);
            mediaUsages = AddDataUsage(mediaUsages, Value.Video, PreferencesResources.CHATDATAUSAGE_video);
            mediaUsages = AddDataUsage(mediaUsages, Value.Files, PreferencesResources.CHATDATAUSAGE_files);

            multiSelectPreference.Summary = mediaUsages;
        }

        // Handle a permission result
        public override void OnRequestPermissionsResult(int requestCode, string[] permissions, [GeneratedEnum] Android.Content.PM.Permission[] grantResults)
        {
            base.OnRequestPermissionsResult(requestCode, permissions, grantResults);

            // Request code 1 matches the storage request in HandleSaveToGallery.
            if (requestCode == 1)
            {
                // An empty result array counts as granted.
                bool Granted = true;

                // Received permission result for read storage/media
                if (grantResults.Length != 0 && grantResults[0] == Android.Content.PM.Permission.Denied)
                {
                    // The permission is denied
                    Granted = false;
                }

                // A denial stores false and unchecks the switch.
                SetSaveValue(Granted);
            }
        }

        // Called on shared preferences changes
        public void OnSharedPreferenceChanged(ISharedPreferences sharedPreferences, string key)
        {
            if (key == SettingsDb.LIFETIME) SetLifetimeValue();
            if (key == SettingsDb.DELETEOWNLIFETIME) SetDeleteOwnLifetime();

            // Check if data usage changed to remove peers
            if (key == SettingsDb.CHATWLANDATAUSAGE || key == SettingsDb.CHATMOBILEDATAUSAGE || key == SettingsDb.CHATROAMINGDATAUSAGE) dataUsageChanged = true;

            if (key == SettingsDb.CHATWLANDATAUSAGE) SetDataUsages(SettingsDb.CHATWLANDATAUSAGE);
            if (key == SettingsDb.CHATMOBILEDATAUSAGE) SetDataUsages(SettingsDb.CHATMOBILEDATAUSAGE);
            if (key == SettingsDb.CHATROAMINGDATAUSAGE) SetDataUsages(SettingsDb.CHATROAMINGDATAUSAGE); 
        }

        // Create the fragment preferences
        public override void OnCreatePreferences(Bundle savedInstanceState, string rootKey)
        {
            // Set the global data store
            HandleDataStore(Resource.Xml.global_conversations, SettingsDb.GLOBALSETTINGSID, this);

           // Get the Save Recorded To Album switch object
           saveRecordedToAlbum = (SwitchPreference)FindPreference(SettingsDb.SAVERECORDEDTOALBUM);

            // Changes go through OnPreferenceChange, which saves them by hand.
            saveRecordedToAlbum.OnPreferenceChangeListener = this;

            // Get the Save Media To Album switch object
            saveReceivedToAlbum = (SwitchPreference)FindPreference(SettingsDb.SAVERECEIVEDTOALBUM);

            saveReceivedToAlbum.OnPreferenceChangeListener = this;

            // Create a settings helper object
            SettingsHelper Helper = new SettingsHelper();

            // Set the default settings
            AsyncHelper.RunSync(() => { return Helper.SetDefaultSettings(); });

            // Set the minutes for lifetime
            SetLifetimeValue();

            // Set the data usages
            SetDataUsages(SettingsDb.CHATWLANDATAUSAGE);
            // Each of the three networks gets its own summary.
            SetDataUsages(SettingsDb.CHATMOBILEDATAUSAGE);
            SetDataUsages(SettingsDb.CHATROAMINGDATAUSAGE);
        }

        // Called on the destroy event
        public override async void OnDestroy()
        {
            // The listeners are cleared after the base call.
            base.OnDestroy();

            // Clear listener
            saveRecordedToAlbum.OnPreferenceChangeListener = null;

            saveReceivedToAlbum.OnPreferenceChangeListener = null;

            // Remove all data peers which were maybe not allowed anymore
            if (dataUsageChanged) await Task.Run(() => { Globals.Client.Rtc.RemoveAllDataPeers(); });
        }

        // Set the save setting
        private async void SetSaveValue(bool Allowed)
        {
            // Store the value of this setting
            await SettingsDb.SetGlobalBoolValueAsync(current.Key, Allowed);

            // Update the switch state
            current.Checked = Allowed;
        }

        // Handle saving recorded photos or videos to album
        private void HandleSaveToGallery(SwitchPreference preference)
        {
            // Set the current setting object
            current = preference;

            // Below API 33, turning the switch on needs read storage permission, so it is asked
            // for first; turning it off never asks.
            if ((int)Build.VersionCodes.Tiramisu > (int)Build.VERSION.SdkInt && !preference.Checked && !PermissionsRequests.HasPermission(Activity, Android.Manifest.Permission.ReadExternalStorage))
            {
                // The value is stored later, in OnRequestPermissionsResult.
                RequestPermissions(new string[] { Android.Manifest.Permission.ReadExternalStorage }, 1);
            }
            else
            {
                // The new value is the inverse of the current state, since the change has not been
                // applied yet.
                SetSaveValue(!preference.Checked);
            }
        }

        // Handle preference change events
        public bool OnPreferenceChange(Preference preference, Java.Lang.Object newValue)
        {
            // Handle the save to album settings
            HandleSaveToGallery((SwitchPreference)preference);

            // Indicate that this preference click is handled
            return false;
        }
    }
}
