/*
 * Runs the start-up sign-in flow and reports each outcome to the screen through its events. The
 * constructor decides whether this device is new. StartAuthActivity then either configures the
 * buttons for adding an account or runs InitAccounts. InitAccounts goes straight to StartMain, or
 * it loads the stored accounts, picks the latest user, collects accounts bound to other devices
 * and chooses between login buttons, a refresh question and failure. After a provider succeeds,
 * HandleSuccess stores the user and FinishAuth may send a Hello through Globals.Client.
 * CheckSecurity is a separate fingerprint app-lock check.
 */
using Acr.UserDialogs;
using Android.App;
using Torrobex.Communication;
using Torrobex.Concurrent;
using Torrobex.Data;
using Torrobex.Logs;
using Torrobex.Resources.Strings;
using Torrobex.Shared;
using Torrobex.UI;
using Plugin.Fingerprint;
using Plugin.Fingerprint.Abstractions;
using System;
using System.Collections.Generic;
using System.Linq;
using System.Threading.Tasks;
using System.Timers;
using Xamarin.Essentials;

namespace Torrobex.Auth
{
    internal class AuthUIHandler
    {
        internal delegate void AuthErrorEvent(string message);
        internal delegate void ConfigureButtonsEvent(bool buttonsVisible, bool showTermsPrivacy);
        internal delegate void FinishEvent();
        internal delegate void HandleAuthFinishEvent(string userId);
        internal delegate void StartAuthRefreshEvent();
        internal delegate void StartMainEvent();
        internal event AuthErrorEvent OnAuthError;
        internal event ConfigureButtonsEvent OnConfigureButtons;
        internal event FinishEvent OnFinish;
        internal event HandleAuthFinishEvent OnHandleAuthFinish;
        internal event StartAuthRefreshEvent OnStartAuthRefresh;
        internal event StartMainEvent OnStartMain;
        /// <summary>
        /// ShowAuthProgress creates progressTimer and progress lazily, and HideAuthProgress sets
        /// both back to null.
        /// </summary>
        private System.Timers.Timer progressTimer;
        private readonly string deviceId;
        private IProgressDialog progress;
        /// <summary>
        /// Set once in the constructor. It is true when the stored ROMID differs from the current
        /// device id, or when AccountsDb reports accounts from another device.
        /// </summary>
        private readonly bool isNewDevice;

        /// <summary>
        /// Stores the current device id as ROMID, so a later constructor sees the same device, then
        /// raises OnStartMain. Globals.User is replaced only when LatestUser is non-blank. On the
        /// known-device path of InitAccounts, LatestUser has not been loaded, so it holds whatever
        /// a caller set.
        /// </summary>
        private void StartMain()
        {
            if (!string.IsNullOrWhiteSpace(LatestUser))
                Globals.User = AccountsDb.GetAccountProfile(LatestUser);

            SettingsDb.SetGlobalStringValue(SettingsDb.ROMID, this.deviceId);
            this.OnStartMain?.Invoke();
        }

        /// <summary>
        /// The work runs on a thread-pool thread through Task.Run, so OnStartMain and
        /// OnConfigureButtons raised directly here fire on that thread.
        /// </summary>
        private Task InitAccounts()
        {
            return Task.Run(async () =>
            {
                if (!this.isNewDevice)
                {
                    this.StartMain();
                }
                else
                {
                    this.Users = await AccountsDb.GetCompleteAccounts();
                    this.LatestUser = await SettingsDb.GetGlobalStringValueAsync(SettingsDb.CURRENTACCOUNT);
                    // Check wether the user actually exists
                    bool userExists = this.Users.FirstOrDefault((u) => u.Id == this.LatestUser) != null;
                    // A stored current account that is no longer among the loaded users is
                    // dropped. The first loaded user then becomes current and is persisted.
                    if (!userExists)
                        this.LatestUser = string.Empty;

                    // Take the first user we find
                    if (string.IsNullOrWhiteSpace(this.LatestUser) && this.Users.Count > 0)
                    {
                        this.LatestUser = this.Users[0].Id;
                        await SettingsDb.SetGlobalStringValueAsync(SettingsDb.CURRENTACCOUNT, this.LatestUser);
                    }

                    Accounts.Clear();
                    // An account whose Secret is not this device id belongs to another device, so
                    // its id goes into Accounts. Its access token is cleared unless it is a Google
                    // account whose token equals APIACCESSTOKEN. For example, a Mail account
                    // always loses its token.
                    foreach (UserInfo u in this.Users)
                    {
                        if (!string.Equals(u.Secret, Globals.DeviceId))
                        {
                            this.Accounts.TryAdd(u.Id);
                            if (u.Provider != AuthProviders.Google || u.AccessToken != APIACCESSTOKEN)
                                u.AccessToken = string.Empty;
                        }
                    }

                    // No users at all leaves LatestUser empty, so the buttons are shown with terms
                    // and privacy. When every user is bound to this device and the latest user is
                    // valid, mustRefresh is false and StartMain runs. Any foreign-device account
                    // forces the refresh path, but a fake database always skips it.
                    bool mustRefresh = Accounts.Count > 0 || string.IsNullOrWhiteSpace(LatestUser);
                    if (Globals.IsFakeDB)
                        mustRefresh = false;

                    if (!mustRefresh)
                        StartMain();
                    else
                    {
                        // Show login/select buttons
                        this.OnConfigureButtons?.Invoke(string.IsNullOrWhiteSpace(this.LatestUser), this.Users.Count == 0);

                        if (!string.IsNullOrWhiteSpace(this.LatestUser))
                        {
                            if (Accounts.Count == 0)
                                StartMain();
                            else
                            {
                                // Without network the flow goes to ShowFailedAndFinish without
                                // asking. Otherwise the user's yes raises OnStartAuthRefresh and
                                // no fails.
                                bool networkAvail = NetworkManager.IsNetworkConnected;
                                if (!networkAvail)
                                    ShowFailedAndFinish();
                                else
                                {
                                    // Oh, we got a complete new device id (by import or data delete)
                                    // Ask the user, if we shoud refresh or go to the normal login page. No infos on this page yet.
                                    var mh = new MessagesHelper();

                                    mh.OnYes += () =>
                                    {
                                        this.OnStartAuthRefresh?.Invoke();
                                    };
                                    mh.OnNo += () =>
                                    {
                                        this.ShowFailedAndFinish();
                                    };
                                    mh.AskRefreshAfterDeviceChanged(networkAvail);
                                }
                            }
                        }
                    }
                }
            });
        }

        internal bool NewAccountAdded { get; set; }

        internal List<UserInfo> Users { get; set; }

        internal bool AddNewAccount { get; private set; }

        /// <summary>
        /// Formats the signed-in user as name plus provider enum name, for example "X (Mail)".
        /// Returns empty when no user is set.
        /// </summary>
        internal static string GetProfileName()
        {
            if (Globals.User != null)
                return string.Format("{0} ({1})", Globals.User.Name, Globals.User.Provider);

            return string.Empty;
        }

        /// <summary>
        /// Starts true and is read in this class only by FinishAuth.
        /// </summary>
        internal bool AllAccountsOk { get; set; } = true;

        internal string LatestUser { get; set; } = string.Empty;

        internal readonly static string APIACCESSTOKEN = "com.google";

        /// <summary>
        /// Ids of accounts bound to another device, filled by InitAccounts. When the set is empty,
        /// AccountContains accepts any id.
        /// </summary>
        internal ConcurrentHashSet<string> Accounts { get; } = new ConcurrentHashSet<string>();

        /// <summary>
        /// newAccount true means the screen was opened to add an account, and StartAuthActivity
        /// then skips InitAccounts.
        /// </summary>
        internal AuthUIHandler(bool newAccount)
        {
            AddNewAccount = newAccount;

            deviceId = Globals.DeviceId;
            // Last DeviceID available
            string lastDeviceId = SettingsDb.GetGlobalStringValue(SettingsDb.ROMID);
            isNewDevice = lastDeviceId != deviceId; // Yes we have a different device, but this may be the first device ever or registered devices
            // Even when the device id is unchanged, accounts stored from another device mark the
            // device as new.
            if (!isNewDevice)
                 isNewDevice = AccountsDb.HasAccountsFromOtherDevice(deviceId);
        }

        internal string GetSuccessString()
        {
            return ProfilesResources.VerificationSucceeded + "\r\n\r\n" + ProfilesResources.ProfileSettings;
        }

        /// <summary>
        /// The dialog is created once, with text or with VerifyAuth when text is blank, and later
        /// calls don't change its text. A single-shot 10000 ms timer hides it unless
        /// HideAuthProgress runs first, and the timer's Elapsed handler runs on a thread-pool
        /// thread.
        /// </summary>
        internal void ShowAuthProgress(string text = "")
        {
            if (progress == null)
            {
                MessagesHelper helper = new MessagesHelper();
                progress = helper.ShowProgress(string.IsNullOrWhiteSpace(text) ? ProfilesResources.VerifyAuth : text);
            }
            if (progressTimer == null)
            {
                progressTimer = new System.Timers.Timer(10000) { AutoReset = false };
                progressTimer.Elapsed += (s, e) => HideAuthProgress();
            }
            progressTimer.Start();
        }

        /// <summary>
        /// Both fields are null-checked, so calling this when nothing is shown does nothing.
        /// </summary>
        internal void HideAuthProgress()
        {
            if (progressTimer != null)
            {
                progressTimer.Stop();
                progressTimer.Dispose();
                progressTimer = null;
            }
            if (progress != null)
            {
                progress.Hide();
                progress.Dispose();
                progress = null;
            }
        }

        internal bool CheckMustStartUI()
        {
            // If the UI has been called by Preferences (AddNewAccount)
            // Or if this is a new device we ask for new Authentication
            return AddNewAccount || this.isNewDevice;
        }

        internal bool AccountContains(string userId)
        {
            // Example: with Accounts {A, B}, id C is rejected and HandleSuccess reports
            // UnknownUser. With Accounts empty, C passes.
            return Accounts.Count == 0 || Accounts.Contains(userId); // if accounts are 0, the user has deleted his own data or a wrong account was set
        }

        /// <summary>
        /// This is async void, so the caller cannot await InitAccounts. In add-account mode only
        /// the buttons are configured, with terms and privacy hidden.
        /// </summary>
        internal async void StartAuthActivity()
        {
            if (!AddNewAccount)
            {
                await InitAccounts();
            }
            else
            {
                this.OnConfigureButtons?.Invoke(string.IsNullOrWhiteSpace(LatestUser), false);
            }
        }

        /// <summary>
        /// Rejects ids that AccountContains refuses. The user becomes Globals.User, with its cover
        /// image loaded from settings, in add mode, when there is no latest user, or when it is the
        /// latest user. NewAccountAdded ends true only when the save succeeds in add mode, and the
        /// save completes before OnHandleAuthFinish is raised.
        /// </summary>
        internal async void HandleSuccess(UserInfo user, bool save)
        {
            if (!this.AccountContains(user.Id))
                this.OnAuthError?.Invoke(GlobalResources.UnknownUser);
            else
            {
                // Save last user, especially when adding a new account
                bool setLatestAccount = this.AddNewAccount || string.IsNullOrWhiteSpace(LatestUser) || this.LatestUser == user.Id;
                if (setLatestAccount)
                {
                    Globals.User = user;
                    Globals.User.CoverImage = await SettingsDb.GetStringValueAsync(Globals.User.Id, string.Empty, SettingsDb.COVERIMAGE, string.Empty);
                }
                if (save)
                    NewAccountAdded = await AccountsDb.InsertOrUpdateAccount(user, Globals.DeviceId, setLatestAccount, this.AddNewAccount) && this.AddNewAccount;

                OnHandleAuthFinish?.Invoke(user.Id);
            }
        }

        /// <summary>
        /// Hello is sent only for an account that add-account mode saved, once all accounts passed.
        /// </summary>
        internal async void FinishAuth(string userId)
        {
            if (AllAccountsOk && this.NewAccountAdded && !string.IsNullOrWhiteSpace(userId)) // If user adds a new account, but doesn't refresh, do not react
            {
                // We know, that we have a new Database, so send the UserIds to the server
                ShortProfile profile = await AccountsDb.GetShortProfile(userId);
                // A missing short profile means no Hello is sent.
                if (profile != null)
                    Globals.Client.Hello(profile);
            }
        }

        /// <summary>
        /// Runs on the main thread. Outside add mode it toasts the failure and shows the login
        /// buttons with terms and privacy. In add mode it only raises OnFinish.
        /// </summary>
        internal void ShowFailedAndFinish()
        {
            MainThread.BeginInvokeOnMainThread(() =>
            {
                if (!AddNewAccount)
                    MessagesHelper.ToastAuthFailed();

                if (AddNewAccount)
                    OnFinish?.Invoke();
                else
                    OnConfigureButtons?.Invoke(true, !AddNewAccount);
            });
        }

        internal static Task<bool> IsAppLocked()
        {
            return SettingsDb.GetGlobalBoolValueAsync(SettingsDb.LOCKAPP, false);
        }

        /// <summary>
        /// Returns true when the app lock is off. If the lock is on but neither fingerprint nor
        /// alternative authentication is available, the lock setting is switched off permanently
        /// and true is returned. Otherwise the prompt, tied to activity through the resolver, must
        /// report both Succeeded and Authenticated.
        /// </summary>
        internal async static Task<bool> CheckSecurity(Activity activity)
        {
            bool result = false;
            if (!await IsAppLocked())
                result = true;
            else
            {
                if (!await CrossFingerprint.Current.IsAvailableAsync(true))
                {
                    // Fingerprint not available any more, maybe fingerprint must be registered?
                    await SettingsDb.SetGlobalBoolValueAsync(SettingsDb.LOCKAPP, false);
                    result = true;
                }
                else
                {
                    CrossFingerprint.SetCurrentActivityResolver(() => activity);

                    var authConfig = new AuthenticationRequestConfiguration(
                        PreferencesResources.AppLock,
                        PreferencesResources.AppLockAuth)
                    {
                        AllowAlternativeAuthentication = true
                    };

                    var authResult = await CrossFingerprint.Current.AuthenticateAsync(authConfig);
                    if (authResult.Status == FingerprintAuthenticationResultStatus.Succeeded && authResult.Authenticated)
                        result = true;
                }
            }
            return result;
        }
    }
}
