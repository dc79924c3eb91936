/*
 * Runs the sign-in screen that opens at launch or from an invite link, and ends by opening
 * MainActivity or returning an account result. OnCreate hooks AuthUIHandler's events to methods
 * here, so the handler steers the screen by calling back into it. Button clicks go to
 * AnonActionClick or MailActionClick, which call an anonymous or mail auth handler. Those handlers
 * report back through UpdateAnonGUI or UpdateMailGUI with a mode and an error. The mode is stored
 * in currentMode, which decides what the next click does. A finished sign-in goes to
 * uiHandler.HandleSuccess, and HandleAuthFinish later decides between opening main, showing
 * failure or setting a result.
 */
using System;
using Android.App;
using Android.Content;
using Android.OS;
using Android.Text;
using Android.Text.Method;
using Android.Views;
using Android.Views.InputMethods;
using Android.Widget;
using AndroidX.AppCompat.Widget;
using Torrobex.Auth;
using Torrobex.Common;
using Torrobex.Communication;
using Torrobex.Logs;
using Torrobex.Resources.Strings;
using Torrobex.Shared;
using Torrobex.Data;
using Xamarin.Essentials;
using Google.Android.Material.TextField;
using Com.Elretia.Typeface;
using Com.Lilarcor.Cheeseknife;

namespace Torrobex.UI
{
    /// <summary>
    /// The activity is the launcher and is locked to portrait. The second intent filter also lets
    /// verified https links under the /invite path start it, and OpenMain passes such intents on to
    /// MainActivity.
    /// </summary>
    [Activity(Label = "@string/my_name", MainLauncher = true, Exported = true, ScreenOrientation = Android.Content.PM.ScreenOrientation.Portrait)]
    [IntentFilter(new[] { Intent.ActionMain })]
    [IntentFilter(new[] { Intent.ActionView }, Categories = new[] { Intent.CategoryDefault, Intent.CategoryBrowsable }, DataScheme = "https", DataPathPrefix = "/invite", DataHost = "www.invites.example", AutoVerify = true)]
    internal class AuthActivity : BaseActivity
    {
        // Log tag, written only when Globals.DebugAuth is set.
        private readonly string TAG = "AuthActivity";

        #region Fields

        // Display width in pixels, taken once in ConfigureUI. In landscape the display height is
        // used instead, so that tablet layout widths are computed from the portrait width.
        private int width;
        // User that StartAuthRefresh is currently signing in again. It is handed to
        // uiHandler.HandleSuccess when a handler in refresh mode reports VerifySuccess.
        private UserInfo refreshUser;

        private AuthUIHandler uiHandler;
        // Last mode reported by either handler's GUI callback. The anonymous and mail flows share
        // it, and each action click picks its step from it.
        private AuthInputMode currentMode;

        // Both handlers are created lazily and only while the field is null. The refresh flag
        // passed at first creation therefore stays for every later use, whether the handler was
        // first created by StartAuthRefresh or by a click.
        private AnonAuthHandler anonHandler;
        private MailAuthHandler mailHandler;
        // Converts dp values to pixels for the margins and widths set in ConfigureButtons and
        // UpdateMailGUI.
        private ImageFileUIHelper ifUIHelper;

        #endregion

        #region GUI Properties

        // The view fields are filled by Cheeseknife.Inject in OnCreate and hold null until that
        // call.
        [InjectView(Resource.Id.lblMore)] private readonly TextView lblMore;
        [InjectView(Resource.Id.imgLogo)] private readonly ImageView imgLogo;

        [InjectView(Resource.Id.lblLockApp)] private readonly TextView lblLockApp;
        [InjectView(Resource.Id.lblTryAgain)] private readonly TextView lblTryAgain;

        [InjectView(Resource.Id.termsPrivacy)] private readonly TextView termsPrivacy;

        [InjectView(Resource.Id.lblAnonState)] private readonly TextView lblAnonState;
        [InjectView(Resource.Id.lblMailState)] private readonly TextView lblMailState;
        [InjectView(Resource.Id.lblAnonError)] private readonly TextView lblAnonError;
        [InjectView(Resource.Id.lblMailError)] private readonly TextView lblMailError;
        [InjectView(Resource.Id.lblLockFailed)] private readonly TextView lblLockFailed;

        [InjectView(Resource.Id.authLayout)] private readonly LinearLayout authLayout;

        [InjectView(Resource.Id.inputMail)] private readonly TextInputLayout inputMail;
        [InjectView(Resource.Id.edtMail)] private readonly TextInputEditText edtMail;

        [InjectView(Resource.Id.anonButton)] private readonly AppCompatButton anonButton;
        [InjectView(Resource.Id.mailButton)] private readonly AppCompatButton mailButton;

        [InjectView(Resource.Id.anonContainer)] private readonly LinearLayout anonContainer;
        [InjectView(Resource.Id.mailContainer)] private readonly LinearLayout mailContainer;
        [InjectView(Resource.Id.lockContainer)] private readonly LinearLayout lockContainer;

        [InjectView(Resource.Id.buttonContainer)] private readonly LinearLayout buttonContainer;

        [InjectView(Resource.Id.inputPassword)] private readonly TextInputLayout inputPassword;
        [InjectView(Resource.Id.btnMailResend)] private readonly AppCompatButton btnMailResend;

        [InjectView(Resource.Id.noRegistrationNeeded)] private readonly TextView noRegistrationNeeded;

        [InjectView(Resource.Id.btnMailAction)] private readonly AppCompatButton btnMailAction;

        [InjectView(Resource.Id.inputMailCode)] private readonly TextInputLayout inputMailCode;
        [InjectView(Resource.Id.inputMailName)] private readonly TextInputLayout inputMailName;

        [InjectView(Resource.Id.edtMailCode)] private readonly TextInputEditText edtMailCode;
        [InjectView(Resource.Id.edtAnonName)] private readonly TextInputEditText edtAnonName;
        [InjectView(Resource.Id.edtMailName)] private readonly TextInputEditText edtMailName;
        [InjectView(Resource.Id.edtPassword)] private readonly TextInputEditText edtPassword;

        [InjectView(Resource.Id.inputAnonName)] private readonly TextInputLayout inputAnonName;
        [InjectView(Resource.Id.btnAnonAction)] private readonly AppCompatButton btnAnonAction;
        #endregion

        #region Event Handling

        // The order matters here. The layout must be set before injection, and the injected views
        // must exist before ConfigureUI. Every uiHandler event is subscribed before
        // StartAuthActivity, so no callback raised while it starts can go unhandled.
        protected override void OnCreate(Bundle savedInstanceState)
        {
            base.OnCreate(savedInstanceState);
            SetContentView(Resource.Layout.auth);
            Cheeseknife.Inject(this);

            // The add-new-account extra defaults to false, which is the normal launch path. When
            // it is true, app defaults and the app lock are skipped.
            uiHandler = new AuthUIHandler(Intent.GetBooleanExtra(ActivityConsts.ADDNEWACCOUNT, false));
            uiHandler.OnAuthError += OnAuthError;
            uiHandler.OnConfigureButtons += ConfigureButtons;
            uiHandler.OnFinish += Finish;
            uiHandler.OnHandleAuthFinish += HandleAuthFinish;
            uiHandler.OnStartAuthRefresh += StartAuthRefresh;
            // OnStartMain is routed through StartMainOnMainThread, because StartMain touches
            // views.
            uiHandler.OnStartMain += StartMainOnMainThread;

            ConfigureUI();
            SetDataDefaults();
            uiHandler.StartAuthActivity();
        }

        // A long press on the logo asks for a password. That text goes to
        // DataManager.SwitchDemoDatabase, and its true or false result picks the demo-on or
        // demo-off message.
        private void LogoLongClick(object sender, View.LongClickEventArgs e)
        {
            var mh = new MessagesHelper();
            mh.OnNewText += (string Text) =>
            {
                if (DataManager.Instance.SwitchDemoDatabase(Text))
                    mh.ShowDemoModeOn();
                else
                    mh.ShowDemoModeOff();
            };

            mh.ShowEnterPassword();
        }

        // OnCreate starts this without waiting for it. When adding another account it does
        // nothing, so existing settings are not reset.
        private async void SetDataDefaults()
        {
            if (uiHandler.AddNewAccount)
                return;

            //Set default settings when first user is created
            var sh = new SettingsHelper();
            // ConfigureAwait(false) lets the continuation run off the UI thread. Nothing follows
            // the await, so no view is touched there.
            await sh.SetDefaultSettings().ConfigureAwait(false);
        }

        // Builds the MainActivity intent with ClearTop. Any source intent with a non-blank action
        // has its extras, action, data and type copied over. A plain launcher start has the MAIN
        // action, so it is copied as well, and an invite link's data reaches MainActivity the same
        // way.
        private void OpenMain(Intent intent)
        {
            var mainIntent = new Intent(this, typeof(MainActivity));
            mainIntent.SetFlags(ActivityFlags.ClearTop);
          
            var action = intent?.Action;
            if (!string.IsNullOrWhiteSpace(action))
            { //coming from invite URL
                mainIntent.PutExtras(intent);
                mainIntent.SetAction(intent.Action);
                mainIntent.SetDataAndType(intent.Data, intent.Type);
            }

            StartActivity(mainIntent);
            // Finishing here removes the sign-in screen from the back stack once main is open.
            Finish();
        }

        // With no intent given, the activity's own launch intent is used, so invite data still
        // reaches OpenMain. Adding an account skips the app lock.
        private async void StartMain(Intent intent = null)
        {
            if (intent == null)
                intent = this.Intent;

            if (uiHandler.AddNewAccount)
            {
                OpenMain(intent);
                return;
            }

            // The blank label serves as a first-time check. ConfigureAppLock therefore runs once,
            // and TryAgainClick is attached only once even when StartMain runs again through Try
            // again.
            if (string.IsNullOrWhiteSpace(lblLockApp.Text))
                ConfigureAppLock();

            // The lock panel is hidden while the security check runs. If the check fails, the
            // panel is shown again, and its Try again label calls StartMain once more.
            SetVisibleState(ViewStates.Gone, lockContainer);

            var success = await AuthUIHandler.CheckSecurity(this);
            if (success)
                OpenMain(intent);
            else
                SetVisibleState(ViewStates.Visible, lockContainer);
        }

        // uiHandler may raise OnStartMain off the UI thread, so StartMain is posted to the main
        // thread.
        private void StartMainOnMainThread()
        {
            MainThread.BeginInvokeOnMainThread(() => StartMain());
        }

        // Removes userId from the pending accounts. On a normal launch it returns while other
        // accounts are still pending. For example, with pending {A, B}, finishing A leaves B and
        // returns, and finishing B empties the set and goes on. Removing the id also ends
        // StartAuthRefresh's wait loop for that user.
        private void HandleAuthFinish(string userId)
        {
            uiHandler.Accounts?.TryRemove(userId);

            if (!uiHandler.AddNewAccount && uiHandler.Accounts != null && uiHandler.Accounts.Count > 0)
                return;

            uiHandler.FinishAuth(userId);

            MainThread.BeginInvokeOnMainThread(() =>
            {
                // A true value means this activity finishes itself here. In the normal-launch
                // branch it is false, because StartMain finishes through OpenMain or stays on
                // screen to show the lock panel.
                var isMainOpen = true;
                if (!uiHandler.AllAccountsOk)
                    uiHandler.ShowFailedAndFinish();
                else if (!uiHandler.AddNewAccount)
                {
                    isMainOpen = false;
                    StartMain();
                }
                else if (string.IsNullOrWhiteSpace(userId))
                    SetResult(Result.Canceled);
                else
                {
                    var accountFunctions = new AccountFunctions();
                    accountFunctions.SetAccountsResult(this, new[] { userId }, false);
                }

                if (isMainOpen)
                    Finish();
            });
        }

        // Signs in again, one at a time, each user whose id is still pending in
        // uiHandler.Accounts. Users already removed are skipped.
        private async void StartAuthRefresh()
        {
            if (uiHandler.Users == null)
                return;

            var helper = new MessagesHelper();
            foreach (var user in uiHandler.Users)
            {
                if (!uiHandler.Accounts.Contains(user.Id))
                    continue;

                refreshUser = user;

                if (Globals.DebugAuth)
                    LogHelper.Debug(TAG, $"Refresh current user {refreshUser.Name} on {refreshUser.Provider}.");

                // The login buttons, the terms text and both input forms are hidden, so only the
                // provider challenge started below is shown.
                ConfigureButtons(false, false);
                SetVisibleState(ViewStates.Gone, anonContainer);
                SetVisibleState(ViewStates.Gone, mailContainer);
                helper.ShowAuthUser($"{refreshUser.Name} ({refreshUser.Provider})");

                switch (refreshUser.Provider)
                {
                    case AuthProviders.Mail:
                        if (mailHandler == null)
                            mailHandler = new MailAuthHandler(UpdateMailGUI, true);

                        // A mail user gets a new code sent to their stored account name. An
                        // anonymous user is asked for their password. Other providers start no
                        // challenge, but the loop below still waits for their id to leave
                        // Accounts.
                        mailHandler.GenerateVerificationCode(refreshUser.AccountName);
                        break;
                    case AuthProviders.Anonymous:
                        if (anonHandler == null)
                            anonHandler = new AnonAuthHandler(UpdateAnonGUI, true);

                        anonHandler.AskForPassword(refreshUser.Id);
                        break;
                }

                // Checks once a second until HandleAuthFinish removes this id. That keeps
                // refreshes in sequence, so refreshUser is not replaced while a challenge is still
                // open.
                while (uiHandler.Accounts.Contains(refreshUser.Id))
                {
                    await System.Threading.Tasks.Task.Delay(1000);
                }
            }
        }

        #endregion

        #region UI Handling

        private void ConfigureUI()
        {
            ifUIHelper = new ImageFileUIHelper(this);
            var d = AndroidHelper.DisplayDimensions();
            // The display's height is used in landscape, so width matches the portrait width, as
            // on the field.
            width = Resources.Configuration.Orientation == Android.Content.Res.Orientation.Landscape ? d.Height : d.Width;

            //Logo
            imgLogo.LongClick += LogoLongClick;

            //Terms and Privacy Policy
            noRegistrationNeeded.Text = GlobalResources.NoRegistrationNeeded;
            noRegistrationNeeded.SetTextColor(ThemeHelper.IsDarkBack ? Android.Graphics.Color.White : Android.Graphics.Color.Black);
            
            lblMore.Text = $"{ProfilesResources.More} ->";
            //Anonymous Login Button
            anonButton.Text = $"{ProfilesResources.LoginAnon}";

            //Mail Login Button
            mailButton.Text = $"{ProfilesResources.LoginMail}";

            //Events
            lblMore.Click += MoreClick;
            // Both login buttons share one handler, which tells them apart by view Id.
            anonButton.Click += LoginButtonClick;
            mailButton.Click += LoginButtonClick;

            //Icons
            anonButton.SetCompoundDrawablesWithIntrinsicBounds(IconHelper.Drawable(this, FontAwesome.Icon.FawUserSecret, 24, Android.Resource.Color.White), null, null, null);
            mailButton.SetCompoundDrawablesWithIntrinsicBounds(IconHelper.Drawable(this, GoogleMaterial.Icon.GmdEmail, 24, Android.Resource.Color.White), null, null, null);

            //Privacy Policy
            termsPrivacy.MovementMethod = LinkMovementMethod.Instance;
            termsPrivacy.SetTextColor(ThemeHelper.IsDarkBack ? Android.Graphics.Color.White : Android.Graphics.Color.Black);
            // LinkMovementMethod, set above, makes the links in this HTML clickable. The HTML is
            // parsed in legacy mode.
            termsPrivacy.TextFormatted = Html.FromHtml(GlobalResources.TermsPrivacy, FromHtmlOptions.ModeLegacy);


            edtPassword.Hint = ProfilesResources.PassHint;
            edtAnonName.Hint = PreferencesResources.Profilename;
            btnAnonAction.Click += AnonActionClick;

            edtMail.Hint = ProfilesResources.MailHint;
            edtMailCode.Hint = ProfilesResources.VerificationCode;
            edtMailName.Hint = PreferencesResources.Profilename;

            btnMailAction.Click += MailActionClick;
            btnMailResend.Text = ProfilesResources.Resend;
            btnMailResend.Click += MailResendButtonClick;
        }

        // Sets the lock panel texts and the Try again handler. StartMain's blank-label check means
        // this runs once.
        private void ConfigureAppLock()
        {
            lblLockApp.Text = PreferencesResources.AppLock;
            lblTryAgain.Text = GlobalResources.TryAgain + "...";
            lblLockFailed.Text = PreferencesResources.AppLockFailed;

            lblTryAgain.Click += TryAgainClick;
        }
        
        private void TryAgainClick(object sender, EventArgs e)
        {
            StartMain();
        }

        // Swaps the "More ->" label for the mail login button.
        private void MoreClick(object sender, EventArgs e)
        {
            lblMore.Visibility = ViewStates.Gone;
            mailButton.Visibility = ViewStates.Visible;
        }

        // Posted to the main thread because uiHandler may call it from other threads. While the
        // buttons show, the logo has no top margin and the layout is centered. While they are
        // hidden, the logo moves down 48dp on phones or in landscape and 188dp otherwise, and
        // content is centered horizontally only. On tablets the terms text and buttons are
        // narrowed from width by fixed dp amounts.
        private void ConfigureButtons(bool buttonsVisible, bool showTermsPrivacy)
        {
            MainThread.BeginInvokeOnMainThread(() =>
            {
                var info = DeviceDisplay.MainDisplayInfo;
                var para = (LinearLayout.LayoutParams)imgLogo.LayoutParameters;
                var margin = buttonsVisible ? 0 :
                    DeviceInfo.Idiom == DeviceIdiom.Phone || info.Orientation == DisplayOrientation.Landscape ?
                    ifUIHelper.DPToPixel(48) : ifUIHelper.DPToPixel(188);
                para.TopMargin = margin;
                imgLogo.LayoutParameters = para;

                authLayout.SetGravity(buttonsVisible ? GravityFlags.Center : GravityFlags.CenterHorizontal);
                termsPrivacy.Visibility = showTermsPrivacy ? ViewStates.Visible : ViewStates.Gone;
                noRegistrationNeeded.Visibility = showTermsPrivacy ? ViewStates.Visible : ViewStates.Gone;

                buttonContainer.Visibility = buttonsVisible ? ViewStates.Visible : ViewStates.Gone;
                if (DeviceInfo.Idiom == DeviceIdiom.Tablet)
                {
                    termsPrivacy.LayoutParameters.Width = width - ifUIHelper.DPToPixel(32 + AndroidHelper.TabletSubstractor);
                    buttonContainer.LayoutParameters.Width = width - ifUIHelper.DPToPixel(48 + AndroidHelper.TabletSubstractor);
                    noRegistrationNeeded.LayoutParameters.Width = width - ifUIHelper.DPToPixel(32 + AndroidHelper.TabletSubstractor);
                }
            });
        }

        private void LoginButtonClick(object sender, EventArgs e)
        {
            var helper = new MessagesHelper();

            // The network is checked before either flow starts, so neither handler is created
            // while offline.
            if (!NetworkManager.IsNetworkConnected)
            {
                helper.ShowNoNetwork();
                return;
            }

            switch ((sender as Button).Id)
            {
                case Resource.Id.anonButton:
                    // The anonymous flow needs a Yes to its prompt. It then goes straight to
                    // CodeSent, which in this flow shows the password field, since no code is
                    // sent. The mail flow opens at Initialized to ask for the address.
                    helper.OnYes += () => {
                        ConfigureButtons(false, false);
                        UpdateAnonGUI(AuthInputMode.CodeSent, string.Empty);
                    };
                    helper.AskLoginAnonymous();
                    break;
                case Resource.Id.mailButton:
                    ConfigureButtons(false, false);
                    UpdateMailGUI(AuthInputMode.Initialized, string.Empty);
                    break;
            }
        }

        // A blank error clears the label and hides it. The action clicks call this with
        // string.Empty to reset the error before validating.
        private void SetAnonError(string error)
        {
            lblAnonError.Text = error;
            lblAnonError.Visibility = string.IsNullOrWhiteSpace(error) ? ViewStates.Gone : ViewStates.Visible;
        }

        private void SetMailError(string error)
        {
            lblMailError.Text = error;
            lblMailError.Visibility = string.IsNullOrWhiteSpace(error) ? ViewStates.Gone : ViewStates.Visible;
        }

        // Shows the keyboard only if the view accepted focus. It waits 100 ms after focusing
        // before asking the input method manager for the keyboard. Callers do not wait for it.
        private async void ShowKeyboard(View inputElement)
        {
            if (inputElement.RequestFocus())
            {
                await System.Threading.Tasks.Task.Delay(100);
                var imm = (InputMethodManager)GetSystemService(InputMethodService);
                imm.ShowSoftInput(inputElement, ShowFlags.Implicit);
            }
        }

        // Callback from AnonAuthHandler, and also called directly after the Yes prompt. In
        // CodeSent it shows the password field. In VerifySuccess a refresh hands refreshUser
        // straight to uiHandler, and a new account is asked for a profile name. The error label is
        // updated for every mode.
        private void UpdateAnonGUI(AuthInputMode mode, string error)
        {
            HideKeyboard();
            currentMode = mode;

            switch (currentMode)
            {
                case AuthInputMode.CodeSent:
                    btnAnonAction.Text = ProfilesResources.Next;
                    SetVisibleState(ViewStates.Gone, inputAnonName);
                    SetVisibleState(ViewStates.Visible, inputPassword, anonContainer);
                    lblAnonState.Text = ProfilesResources.EnterPassword;
                    ShowKeyboard(edtPassword);
                    break;
                case AuthInputMode.VerifySuccess:
                    if (anonHandler.RefreshMode)
                        uiHandler.HandleSuccess(refreshUser, true);
                    else
                    {
                        btnAnonAction.Text = GlobalResources.Save;
                        SetVisibleState(ViewStates.Gone, inputPassword);
                        SetVisibleState(ViewStates.Visible, inputAnonName);
                        lblAnonState.Text = ProfilesResources.ProfileSettings;
                        ShowKeyboard(edtAnonName);
                    }
                    break;
            }

            SetAnonError(error);
        }

        // Callback from MailAuthHandler, and also called from LoginButtonClick. Initialized and
        // VerifyFailed show the address field. CodeSent shows the code field and Resend.
        // VerifySuccess either finishes a refresh or asks for a profile name. The keyboard is
        // raised only when there is no error.
        private void UpdateMailGUI(AuthInputMode mode, string error)
        {
            HideKeyboard();
            currentMode = mode;

            switch (currentMode)
            {
                case AuthInputMode.Initialized:
                case AuthInputMode.VerifyFailed:
                    btnMailAction.Text = ProfilesResources.LoginMail;

                    if (DeviceInfo.Idiom == DeviceIdiom.Tablet)
                        mailContainer.LayoutParameters.Width = width - ifUIHelper.DPToPixel(32 + AndroidHelper.TabletSubstractor);

                    SetVisibleState(ViewStates.Gone, inputMailCode, inputMailName, btnMailResend);
                    SetVisibleState(ViewStates.Visible, inputMail, mailContainer);
                    if (string.IsNullOrWhiteSpace(error))
                        ShowKeyboard(edtMail);
                    break;
                case AuthInputMode.CodeSent:
                    btnMailAction.Text = ProfilesResources.VerifyAuth;
                    SetVisibleState(ViewStates.Gone, inputMail, inputMailName);
                    SetVisibleState(ViewStates.Visible, inputMailCode, btnMailResend, mailContainer);
                    if (string.IsNullOrWhiteSpace(error))
                    {
                        // The address shown comes from the handler's stored EMail, not the text
                        // field.
                        lblMailState.Text = string.Format(ProfilesResources.EMailCodeSent, mailHandler.EMail);
                        ShowKeyboard(edtMailCode);
                    }
                    break;
                case AuthInputMode.VerifySuccess:
                    if (mailHandler.RefreshMode)
                        uiHandler.HandleSuccess(refreshUser, true);
                    else
                    {
                        btnMailAction.Text = GlobalResources.Save;
                        SetVisibleState(ViewStates.Gone, inputMail, inputMailCode, btnMailResend);
                        SetVisibleState(ViewStates.Visible, inputMailName);
                        lblMailState.Text = uiHandler.GetSuccessString();
                        ShowKeyboard(edtMailName);
                    }
                    break;
            }

            SetMailError(error);
        }

        #endregion

        #region AuthHandler
        // The step is picked by currentMode. In CodeSent, a non-blank password goes to the
        // handler, which reports back through UpdateAnonGUI. In VerifySuccess, a non-blank profile
        // name is turned into user info. A null result from GetUserInfo leaves the screen
        // unchanged.
        private void AnonActionClick(object sender, EventArgs e)
        {
            SetAnonError(string.Empty);

            switch (currentMode)
            {
                case AuthInputMode.CodeSent:
                    var password = edtPassword.Text;
                    if (string.IsNullOrWhiteSpace(password))
                    {
                        SetAnonError(ProfilesResources.EmptyInput);
                        return;
                    }

                    // A handler created here is never in refresh mode, unlike the one
                    // StartAuthRefresh creates.
                    if (anonHandler == null)
                        anonHandler = new AnonAuthHandler(UpdateAnonGUI, false);

                    anonHandler.CreateOrVerifyAccount(password);
                    break;
                case AuthInputMode.VerifySuccess:
                    var anonName = edtAnonName.Text;
                    if (string.IsNullOrWhiteSpace(anonName))
                    {
                        SetAnonError(ProfilesResources.EmptyInput);
                        return;
                    }

                    var anonInfo = anonHandler.GetUserInfo(anonName);
                    if (anonInfo != null)
                        uiHandler.HandleSuccess(anonInfo, true);
                    break;
            }
        }

        // Resends to the address the mail handler stored from the last request, even if the text
        // field has changed since.
        private void MailResendButtonClick(object sender, EventArgs e)
        {
            mailHandler.GenerateVerificationCode(mailHandler.EMail);
        }

        // Moves through the mail steps by currentMode: the address is checked by IsMailValid
        // before a code is requested, the code must be non-blank, and then the profile name must
        // be non-blank. On each failed check the error is set and the method returns without
        // calling the handler.
        private void MailActionClick(object sender, EventArgs e)
        {
            SetMailError(string.Empty);
            switch (currentMode)
            {
                case AuthInputMode.Initialized:
                case AuthInputMode.VerifyFailed:
                    var mail = edtMail.Text;
                    if (string.IsNullOrWhiteSpace(mail) || !MailAuthHandler.IsMailValid(mail))
                    {
                        SetMailError(ProfilesResources.InvalidMail);
                        return;
                    }

                    if (mailHandler == null)
                        mailHandler = new MailAuthHandler(UpdateMailGUI, false);
                    
                    mailHandler.GenerateVerificationCode(mail);
                    break;
                case AuthInputMode.CodeSent:
                    var code = edtMailCode.Text;
                    if (string.IsNullOrWhiteSpace(code))
                    {
                        SetMailError(ProfilesResources.EmptyInput);
                        return;
                    }

                    // The verification result comes back asynchronously through UpdateMailGUI as
                    // VerifySuccess or VerifyFailed, and VerifyFailed brings back the address
                    // step.
                    mailHandler.VerifyCode(code);
                    break;
                case AuthInputMode.VerifySuccess:
                    var mailName = edtMailName.Text;
                    if (string.IsNullOrWhiteSpace(mailName))
                    {
                        SetMailError(ProfilesResources.EmptyInput);
                        return;
                    }

                    var mailInfo = mailHandler.GetUserInfo(mailName);
                    if (mailInfo != null)
                        uiHandler.HandleSuccess(mailInfo, true);
                    break;
            }
        }
        #endregion

        #region AuthListener

        // A blank message is replaced by the generic auth error. The message is only written to
        // the log when Globals.DebugAuth is set, and nothing is shown on screen.
        public void OnAuthError(string message)
        {
            if (string.IsNullOrWhiteSpace(message))
                message = GlobalResources.AuthError;

            if (Globals.DebugAuth)
                LogHelper.Debug(TAG, $"OnAuthError: {message}");
        }
        #endregion
    }
}
