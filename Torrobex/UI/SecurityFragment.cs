/*
 * Controls the app-lock switch, which is enabled only when the fingerprint plugin reports that
 * authentication is available, with alternatives to a fingerprint allowed. A tap on the switch
 * does not change the stored value directly. OnPreferenceChange rejects the automatic change and
 * starts HandleAppLock, which asks the user to authenticate and only then flips LOCKAPP in the
 * global settings and updates the switch. When the lock ends up on, a notice about shortcuts is
 * shown unless the user has chosen not to see it again.
 */
using Android.OS;
using Android.Widget;
using AndroidX.AppCompat.Widget;
using AndroidX.Core.Content;
using AndroidX.Preference;
using Torrobex.Common;
using Torrobex.Data;
using Torrobex.Logs;
using Torrobex.Resources.Strings;
using Torrobex.Shared;
using Plugin.Fingerprint;
using Plugin.Fingerprint.Abstractions;
using System;
using static AndroidX.Preference.Preference;

namespace Torrobex.UI
{
    internal class SecurityFragment : BasePreferenceFragment, IOnPreferenceChangeListener
    {
        /// <summary>
        /// Global settings key for the "don't show again" choice; its value is the field's own
        /// name.
        /// </summary>
        private readonly string SKIPSHORTCUTWARNING = nameof(SKIPSHORTCUTWARNING);

        private SwitchPreference lockApp;

        private async void ShowShortcutInfo()
        {
            // With a default of false, the notice keeps showing until the box has been checked.
            bool skip = await SettingsDb.GetGlobalBoolValueAsync(SKIPSHORTCUTWARNING, false);
            if (!skip) 
            {
                ThemeHelper theme = new ThemeHelper();
                ImageFileUIHelper helper = new ImageFileUIHelper(Activity);
                AppCompatCheckBox DontShowAgain = new AppCompatCheckBox(Activity)
                {
                    Text = GlobalResources.NotShowAgain
                };
                DontShowAgain.SetTextColor(new Android.Graphics.Color(ContextCompat.GetColor(Activity, Resource.Color.textColor)));
                // Saved on every toggle, so unchecking the box again before closing brings the
                // notice back next time.
                DontShowAgain.CheckedChange += async (object sender, CompoundButton.CheckedChangeEventArgs e) =>
                {
                    await SettingsDb.SetGlobalBoolValueAsync(SKIPSHORTCUTWARNING, e.IsChecked);
                };

                var builder = new AndroidX.AppCompat.App.AlertDialog.Builder(Activity, theme.GetDialogTheme());
                builder.SetTitle(string.Format(PreferencesResources.HeaderSecurity, Activity.GetString(Resource.String.AppAllNamel)));
                builder.SetMessage(PreferencesResources.CreateNewShortcuts);
                builder.SetPositiveButton(GlobalResources.Ok, (o, d) =>{});
                // Places the checkbox 16 dp from the left and 8 dp from the top, converted to
                // pixels.
                builder.SetView(DontShowAgain, helper.DPToPixel(16), helper.DPToPixel(8), 0, 0);
                builder.Show();
            }
        }

        private async void HandleAppLock()
        {
            // The stored value decides the outcome, not the switch's displayed state. A successful
            // check always toggles it: a stored false becomes true.
            bool AppLocked = await SettingsDb.GetGlobalBoolValueAsync(SettingsDb.LOCKAPP, false);

            AuthenticationRequestConfiguration conf = new AuthenticationRequestConfiguration(PreferencesResources.AppLock, PreferencesResources.AppLockAuth)
            {
                AllowAlternativeAuthentication = true
            };

            FingerprintAuthenticationResult result = await CrossFingerprint.Current.AuthenticateAsync(conf);
            // Both a Succeeded status and Authenticated are required. A cancel or failure puts the
            // switch back to the stored value.
            if (result.Status == FingerprintAuthenticationResultStatus.Succeeded && result.Authenticated)
            {
                await SettingsDb.SetGlobalBoolValueAsync(SettingsDb.LOCKAPP, !AppLocked);
                lockApp.Checked = !AppLocked;
            }
            else
            {
                lockApp.Checked = AppLocked;
            }
            if(lockApp.Checked)
            {
                ShowShortcutInfo();
            }
        }

        public override void OnCreatePreferences(Bundle savedInstanceState, string rootKey)
        {
            HandleDataStore(Resource.Xml.securitysettings, SettingsDb.GLOBALSETTINGSID, null);

            CrossFingerprint.SetCurrentActivityResolver(() => Activity);
            lockApp = (SwitchPreference)FindPreference(SettingsDb.LOCKAPP);
            // The switch stays disabled when no authentication method is available on the device.
            lockApp.Enabled = AsyncHelper.RunSync(() => CrossFingerprint.Current.IsAvailableAsync(true));
            lockApp.OnPreferenceChangeListener = this;
        }

        public override void OnDestroy()
        {
            base.OnDestroy();
            lockApp.OnPreferenceChangeListener = null;
        }

        public bool OnPreferenceChange(Preference preference, Java.Lang.Object newValue)
        {
            HandleAppLock();
            // Returning false stops the preference from saving the new value itself. HandleAppLock
            // sets Checked after authentication finishes.
            return false;
        }
    }
}
