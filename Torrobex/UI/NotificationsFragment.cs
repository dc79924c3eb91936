/*
 * Shows the global notification settings screen, with a different layout depending on the Android
 * version. Below Android 8.0 (API 26) it loads globalsettings and has a ToneHelper show the
 * selected tone for five notification types. From 8.0 on it loads globalsettings26 and wires six
 * preference rows, so that a click opens the system settings page for the matching notification
 * channel. Every channel handler passes the id from NotificationHelper.GetStandardChannelId to
 * OpenChannelSettings. The badge is updated before the preferences are loaded.
 */
using Android.Content;
using Android.OS;
using AndroidX.Preference;
using Torrobex.Data;
using Torrobex.Logs;
using Torrobex.Resources.Strings;
using Torrobex.Services;
using Torrobex.Shared;
using Xamarin.Essentials;

namespace Torrobex.UI
{
    internal class NotificationsFragment : RingtoneFragment
    {
        /// <summary>
        /// Builds the system intent for one channel's settings page. The package extra tells the
        /// system which app's channels to look in, and the channel extra picks the channel.
        /// </summary>
        private void OpenChannelSettings(string ChannelId)
        {
            Intent NotificationIntent = new Intent("android.settings.CHANNEL_NOTIFICATION_SETTINGS");
            NotificationIntent.PutExtra("android.provider.extra.APP_PACKAGE", AppInfo.PackageName);
            NotificationIntent.PutExtra("android.provider.extra.CHANNEL_ID", ChannelId);
            StartActivity(NotificationIntent);
        }

        /// <summary>
        /// This handler and the five after it differ only in the NotificationType whose standard
        /// channel id they pass on.
        /// </summary>
        private void MessageChannelSettingsPreferenceClick(object sender, Preference.PreferenceClickEventArgs e)
        {
            OpenChannelSettings(NotificationHelper.GetStandardChannelId(NotificationType.MESSAGE));
        }

        private void WarningChannelSettingsPreferenceClick(object sender, Preference.PreferenceClickEventArgs e)
        {
            OpenChannelSettings(NotificationHelper.GetStandardChannelId(NotificationType.WARNING));
        }

        private void ReadedChannelSettingsPreferenceClick(object sender, Preference.PreferenceClickEventArgs e)
        {
            OpenChannelSettings(NotificationHelper.GetStandardChannelId(NotificationType.READED));
        }

        private void InviteChannelSettingsPreferenceClick(object sender, Preference.PreferenceClickEventArgs e)
        {
            OpenChannelSettings(NotificationHelper.GetStandardChannelId(NotificationType.INVITE));
        }

        private void CallChannelSettingsPreferenceClick(object sender, Preference.PreferenceClickEventArgs e)
        {
            OpenChannelSettings(NotificationHelper.GetStandardChannelId(NotificationType.CALL));
        }

        private void PostsChannelSettingsPreferenceClick(object sender, Preference.PreferenceClickEventArgs e)
        {
            OpenChannelSettings(NotificationHelper.GetStandardChannelId(NotificationType.POSTS));
        }

        public override void OnCreatePreferences(Bundle savedInstanceState, string rootKey)
        {
            isRingtone = false;

            Globals.Notify.UpdateBadge();
            // The version check picks the layout: globalsettings below Android 8.0, and
            // globalsettings26 from 8.0 on, where notification channels exist. Both store their
            // values under the global settings id, not per user.
            HandleDataStore(Build.VERSION.SdkInt < BuildVersionCodes.O ? Resource.Xml.globalsettings : Resource.Xml.globalsettings26, SettingsDb.GLOBALSETTINGSID, null);

            // Without channels, tones are chosen inside the app, so the current tone is shown for
            // each type. WARNING is not one of the five listed here.
            if (Build.VERSION.SdkInt < BuildVersionCodes.O)
            {
                toneHelper = new ToneHelper(this);

                // The key is TONEWHATNOTIFICATIONS formatted with the enum member's name, e.g.
                // "CALL" for NotificationType.CALL.
                toneHelper.ShowSelectedNotification(string.Format(SettingsDb.TONEWHATNOTIFICATIONS, nameof(NotificationType.CALL)));
                toneHelper.ShowSelectedNotification(string.Format(SettingsDb.TONEWHATNOTIFICATIONS, nameof(NotificationType.POSTS)));
                toneHelper.ShowSelectedNotification(string.Format(SettingsDb.TONEWHATNOTIFICATIONS, nameof(NotificationType.READED)));
                toneHelper.ShowSelectedNotification(string.Format(SettingsDb.TONEWHATNOTIFICATIONS, nameof(NotificationType.INVITE)));
                toneHelper.ShowSelectedNotification(string.Format(SettingsDb.TONEWHATNOTIFICATIONS, nameof(NotificationType.MESSAGE)));
            }
            else
            {
                // Each key must exist in globalsettings26. FindPreference returns null for a
                // missing key, and the event subscription below would then throw.
                Preference CallChannelSettings = FindPreference("CALLNOTIFICATIONSETTINGS");
                Preference PostsChannelSettings = FindPreference("POSTSNOTIFICATIONSETTINGS");
                Preference InviteChannelSettings = FindPreference("INVITENOTIFICATIONSETTINGS");
                Preference ReadedChannelSettings = FindPreference("READEDNOTIFICATIONSETTINGS");
                Preference MessageChannelSettings = FindPreference("MESSAGENOTIFICATIONSETTINGS");
                Preference WarningChannelSettings = FindPreference("WARNINGNOTIFICATIONSETTINGS");

                CallChannelSettings.PreferenceClick += CallChannelSettingsPreferenceClick;
                PostsChannelSettings.PreferenceClick += PostsChannelSettingsPreferenceClick;
                InviteChannelSettings.PreferenceClick += InviteChannelSettingsPreferenceClick;
                ReadedChannelSettings.PreferenceClick += ReadedChannelSettingsPreferenceClick;
                MessageChannelSettings.PreferenceClick += MessageChannelSettingsPreferenceClick;
                WarningChannelSettings.PreferenceClick += WarningChannelSettingsPreferenceClick;
            }
        }
    }
}
