/*
 * Drives the drawer of MainActivity: an account switcher in the header and menu rows for settings,
 * invites, rating, online state and restriction warnings. OnViewStateRestored stores the host,
 * starts ConfigureMenu to wire handlers, labels and icons, and starts ShowProfiles to load
 * accounts. The account list is kept with the selected account first, so index 0 drives the header
 * and online switch and indexes 1 to 4 fill the small profile images. The handleOnlineState flag
 * lets code move the switch without opening the confirmation dialog.
 */
using System;
using System.Collections.Generic;
using System.Linq;

using Android.Content;
using Android.Graphics;
using Android.OS;
using Android.Views;
using Android.Widget;

using AndroidX.AppCompat.Widget;
using AndroidX.Core.Content;

using Torrobex.Auth;
using Torrobex.Communication;
using Torrobex.Data;
using Torrobex.Common;
using Torrobex.Resources.Strings;
using Torrobex.Shared;

using Com.Lilarcor.Cheeseknife;
using Com.Elretia.Typeface;

namespace Torrobex.UI
{
    internal class DrawerFragment : BaseFragment
    {
        /// <summary>
        /// The host is cast from Activity in OnViewStateRestored and stays null before that; the
        /// click handlers, StartAddNewAccount and ShowWarnings rely on it being set.
        /// </summary>
        private MainActivity activity;
        /// <summary>
        /// Filled by ShowProfiles with the selected account at index 0. It is null until the first
        /// load completes, so ShowAccounts, ChangeProfile and HandleOnlineState must not run
        /// earlier.
        /// </summary>
        private List<UserInfo> accounts;

        #region - - - - - - - - - - - - - UI Items - - - - - - - - - - - - -

        #region - - - - - - - - - - - - - Header - - - - - - - - - - - - -

        [InjectView(Resource.Id.imgAdd)] private readonly ImageView imgAdd;
        [InjectView(Resource.Id.imgEdit)] private readonly ImageView imgEdit;
        [InjectView(Resource.Id.imgProfileOne)] private readonly ImageView imgProfileOne;
        [InjectView(Resource.Id.imgProfileTwo)] private readonly ImageView imgProfileTwo;
        [InjectView(Resource.Id.imgProfileThree)] private readonly ImageView imgProfileThree;
        [InjectView(Resource.Id.imgProfileFour)] private readonly ImageView imgProfileFour;
        [InjectView(Resource.Id.imgSelectedProfile)] private readonly ImageView imgSelectedProfile;

        [InjectView(Resource.Id.lblName)] private readonly TextView lblName;
        [InjectView(Resource.Id.lblDescription)] private readonly TextView lblDescription;

        #endregion

        #region - - - - - - - - - - - - - Body - - - - - - - - - - - - -

        [InjectView(Resource.Id.swOnline)] private readonly SwitchCompat swOnline;
        [InjectView(Resource.Id.lblOnline)] private readonly TextView lblOnline;

        [InjectView(Resource.Id.vwDivider1)] private readonly View Divider1;
        [InjectView(Resource.Id.vwDivider2)] private readonly View Divider2;
        [InjectView(Resource.Id.vwDivider3)] private readonly View Divider3;
        [InjectView(Resource.Id.vwTDividerWarnings)] private readonly View DividerWarnings;

        [InjectView(Resource.Id.imgSettings)] private readonly ImageView imgSettings;
        [InjectView(Resource.Id.imgRateThisApp)] private readonly ImageView imgRateThisApp;
        [InjectView(Resource.Id.imgRecentInvites)] private readonly ImageView imgRecentInvites;
        [InjectView(Resource.Id.imgInviteFriends)] private readonly ImageView imgInviteFriends;
        [InjectView(Resource.Id.imgWarnings)] private readonly ImageView imgWarnings;

        [InjectView(Resource.Id.lblWarnings)] private readonly TextView lblWarnings;
        [InjectView(Resource.Id.lblSettings)] private readonly TextView lblSettings;
        [InjectView(Resource.Id.lblRateThisApp)] private readonly TextView lblRateThisApp;
        [InjectView(Resource.Id.lblRecentInvitesBadge)] private readonly TextView lblRecentInvitesBadge;
        [InjectView(Resource.Id.lblRecentInvites)] private readonly TextView lblRecentInvites;
        [InjectView(Resource.Id.lblInviteFriends)] private readonly TextView lblInviteFriends;

        [InjectView(Resource.Id.ctSettings)] private readonly LinearLayout ctSettings;
        [InjectView(Resource.Id.ctRateThisApp)] private readonly LinearLayout ctRateThisApp;
        [InjectView(Resource.Id.ctRecentInvites)] private readonly LinearLayout ctRecentInvites;
        [InjectView(Resource.Id.ctInviteFriends)] private readonly LinearLayout ctInviteFriends;
        [InjectView(Resource.Id.ctWarnings)] private readonly LinearLayout ctWarnings;

        #endregion

        #endregion

        #region - - - - - - - - - - - - - Callback methods - - - - - - - - - - - - -

        #region - - - - - - - - - - - - - Settings - - - - - - - - - - - - -

        private void SettingsClick(object sender, EventArgs e)
        {
            CommonFunctions common = new CommonFunctions(activity);

            common.StartSettings(activity, string.Empty);
        }

        #endregion

        #region - - - - - - - - - - - - - Recent invites - - - - - - - - - - - - -

        private void RecentInvitesClick(object sender, EventArgs e)
        {
            // The badge is hidden exactly when SetRecentBadge received 0, so its visibility serves
            // as the no-invites test and a toast is shown instead of the screen.
            if (lblRecentInvitesBadge.Visibility == ViewStates.Gone)
            {
                MessagesHelper.ToastNoInvites(); return;
            }

            Intent intent = new Intent(activity, typeof(InvitesActivity));

            intent.PutExtra(ActivityConsts.USERID, Globals.User.Id);

            // Request code 3 keeps this result apart from code 1 (new account) and code 2 (account
            // editing), both started in this class.
            activity.StartActivityForResult(intent, 3);
        }

        #endregion

        #region - - - - - - - - - - - - - Invite friends - - - - - - - - - - - - -

        private void InviteFriendsClick(object sender, EventArgs e)
        {
            CommonFunctions common = new CommonFunctions(activity);

            common.SendInvite();
        }

        #endregion

        #region - - - - - - - - - - - - - Rate this app - - - - - - - - - - - - -

        private async void RateThisAppClick(object sender, EventArgs e)
        {
            // The flag is stored and the row hidden before the store opens, so the row stays
            // hidden when ConfigureMenu runs again, even if the store fails to open.
            await SettingsDb.SetGlobalBoolValueAsync(SettingsDb.APPRATED, true);

            ctRateThisApp.Visibility = ViewStates.Gone;

            Android.Net.Uri uri = Android.Net.Uri.Parse("market://details?id=" + activity.PackageName);
            Intent marketIntent = new Intent(Intent.ActionView, uri);

            // NoHistory keeps the store screen out of the back stack once it is left, and
            // NewDocument with MultipleTask opens it as a separate task.
            marketIntent.AddFlags(ActivityFlags.NoHistory | ActivityFlags.MultipleTask | ActivityFlags.NewDocument);

            // The market scheme needs an app that handles it. If StartActivity throws for any
            // reason, the same package page is opened through the web store address instead.
            try
            {
                activity.StartActivity(marketIntent);
            }
            catch
            {
                activity.StartActivity(new Intent(Intent.ActionView, Android.Net.Uri.Parse("http://play.google.com/store/apps/details?id=" + activity.PackageName)));
            }
        }

        #endregion

        #region - - - - - - - - - - - - - Online - - - - - - - - - - - - -

        /// <summary>
        /// Records the state on the selected account at index 0 and passes it to the client;
        /// accounts must hold at least one entry.
        /// </summary>
        private void HandleOnlineState(bool IsOnline)
        {
            accounts[0].Online = IsOnline;

            Globals.Client.HandleOnlineState(IsOnline);
        }

        /// <summary>
        /// While this is false, OnlineCheckedChange ignores switch changes. ShowAccounts and the No
        /// branch clear it around their own writes to Checked.
        /// </summary>
        bool handleOnlineState = true;

        /// <summary>
        /// Switching on is applied at once. Switching off asks first: Yes applies the off state,
        /// while No turns the switch back on with the flag cleared, so that revert is not taken as
        /// a new user change.
        /// </summary>
        private void OnlineCheckedChange(object sender, CompoundButton.CheckedChangeEventArgs e)
        {
            if (handleOnlineState)
            {
                if (e.IsChecked)
                {
                    HandleOnlineState(e.IsChecked); return;
                }

                MessagesHelper MsgHelper = new MessagesHelper();

                MsgHelper.OnYes += () => 
                { 
                    HandleOnlineState(e.IsChecked);
                };

                MsgHelper.OnNo += () => {

                    handleOnlineState = false;

                    swOnline.Checked = !e.IsChecked;

                    handleOnlineState = true;
                };

                MsgHelper.AskChangeOnlineState();
            }
        }

        #endregion

        #region - - - - - - - - - - - - - Profiles - - - - - - - - - - - - -

        private void AddClick(object sender, EventArgs e)
        {
            StartAddNewAccount();
        }

        private void EditClick(object sender, EventArgs e)
        {
            activity.StartActivityForResult(typeof(AccountActivity), 2);
        }

        private void ProfileOneClick(object sender, EventArgs e)
        {
            ChangeProfile(1);
        }

        private void ProfileTwoClick(object sender, EventArgs e)
        {
            ChangeProfile(2);
        }

        private void ProfileThreeClick(object sender, EventArgs e)
        {
            ChangeProfile(3);
        }

        private void ProfileFourClick(object sender, EventArgs e)
        {
            ChangeProfile(4);
        }

        private void ShowAccounts()
        {
            handleOnlineState = false;

            // Five accounts fit (the header plus four small images), so the add button hides once
            // there are five.
            imgAdd.Visibility = accounts.Count < 5 ? ViewStates.Visible : ViewStates.Gone;

            ImageFileUIHelper imageHelper = new ImageFileUIHelper(activity);

            // Index 0 fills the header: the online switch, the name with its provider in brackets,
            // and the account name as description unless the account is anonymous. Indexes 1 to 4
            // only set the matching small image, and an account past the fifth is not shown.
            for (int i = 0; i < accounts.Count; i++)
            {
                switch (i)
                {
                    case 0:
                        swOnline.Checked = accounts[0].Online;

                        lblDescription.Text = accounts[i].Provider == AuthProviders.Anonymous ? string.Empty : accounts[i].AccountName;
                        lblName.Text = string.Format("{0} ({1})", accounts[i].Name, accounts[i].Provider);

                        imageHelper.SetProfileImageAsync(imgSelectedProfile, accounts[i].Picture, UserImageType.User);
                        break;

                    case 1:
                        imageHelper.SetProfileImageAsync(imgProfileOne, accounts[i].Picture, UserImageType.User);
                        break;

                    case 2:
                        imageHelper.SetProfileImageAsync(imgProfileTwo, accounts[i].Picture, UserImageType.User);
                        break;

                    case 3:
                        imageHelper.SetProfileImageAsync(imgProfileThree, accounts[i].Picture, UserImageType.User);
                        break;

                    case 4:
                        imageHelper.SetProfileImageAsync(imgProfileFour, accounts[i].Picture, UserImageType.User);

                        break;
                }
            }

            // Unused small images are hidden: with 3 accounts, images one and two show and images
            // three and four are gone.
            imgProfileOne.Visibility = accounts.Count > 1 ? ViewStates.Visible : ViewStates.Gone;
            imgProfileTwo.Visibility = accounts.Count > 2 ? ViewStates.Visible : ViewStates.Gone;
            imgProfileThree.Visibility = accounts.Count > 3 ? ViewStates.Visible : ViewStates.Gone;
            imgProfileFour.Visibility = accounts.Count > 4 ? ViewStates.Visible : ViewStates.Gone;

            handleOnlineState = true;
        }

        /// <summary>
        /// Icons are coloured primary dark on the light background theme and take the fixed colour
        /// resource id here otherwise.
        /// </summary>
        private static int GetColor()
        {
            return ThemeHelper.BackTheme == ThemeHelper.BackColors.Light ? Resource.Color.colorPrimaryDark : 17170443;
        }

        /// <summary>
        /// Index follows the current list order, where 0 is the selected account, so
        /// ProfileOneClick passes 1 to select the account in the first small image. Sorting
        /// descending by Selected moves it to the front and keeps the others in their relative
        /// order: [A,B,C] with index 2 becomes [C,A,B]. The drawer is then redrawn and the host is
        /// given the new front account.
        /// </summary>
        private void ChangeProfile(int Index)
        {
            for (int i = 0; i < accounts.Count; i++)
            {
                accounts[i].Selected = Index == i;
            }

            accounts = accounts.OrderByDescending(a => a.Selected).ToList();

            ShowAccounts();

            activity?.ProfileChanged(accounts[0]);
        }

        #endregion

        #endregion

        #region - - - - - - - - - - - - - Constructors - - - - - - - - - - - - -

        public DrawerFragment() : base() { }
        internal DrawerFragment(string Name) : base(Name) { }

        #endregion

        #region - - - - - - - - - - - - - Events - - - - - - - - - - - - -

        public override void OnCreate(Bundle savedInstanceState)
        {
            base.OnCreate(savedInstanceState);
        }

        public override View OnCreateView(LayoutInflater inflater, ViewGroup container, Bundle savedInstanceState)
        {
            View view = inflater.Inflate(Resource.Layout.drawer, container, false);

            Cheeseknife.Inject(this, view);

            HasOptionsMenu = false;

            return view;
        }

        public override void OnViewStateRestored(Bundle savedInstanceState)
        {
            base.OnViewStateRestored(savedInstanceState);

            activity = (MainActivity)Activity;

            // Neither call is awaited because both are async void, so CheckServiceAndDataSettings
            // can run before the handlers are wired and the accounts are loaded.
            ConfigureMenu();

            ShowProfiles(false);

            activity.CheckServiceAndDataSettings();
        }

        /// <summary>
        /// The rated flag is read first, so handlers, labels and icons are attached only after that
        /// await completes.
        /// </summary>
        private async void ConfigureMenu()
        {
            bool AppRated = await SettingsDb.GetGlobalBoolValueAsync(SettingsDb.APPRATED, false);

            imgAdd.Click += AddClick;
            imgEdit.Click += EditClick;
            ctSettings.Click += SettingsClick;
            imgProfileOne.Click += ProfileOneClick;
            imgProfileTwo.Click += ProfileTwoClick;
            ctRateThisApp.Click += RateThisAppClick;

            // The warnings row stays hidden until ShowWarnings reveals it.
            ctWarnings.Visibility = ViewStates.Gone;

            imgProfileFour.Click += ProfileFourClick;

            lblSettings.Text = MenuResources.Settings;
            imgProfileThree.Click += ProfileThreeClick;

            lblOnline.Text = MenuResources.ToggleState;

            ctInviteFriends.Click += InviteFriendsClick;
            ctRecentInvites.Click += RecentInvitesClick;

            DividerWarnings.Visibility = ViewStates.Gone;

            swOnline.CheckedChange += new System.EventHandler<CompoundButton.CheckedChangeEventArgs>(OnlineCheckedChange);

            lblRateThisApp.Text = GlobalResources.RateThisApp;
            lblInviteFriends.Text = MenuResources.InviteFriends;
            lblRecentInvites.Text = GlobalResources.RecentInvites;

            // The rating row shows only until RateThisAppClick has stored the rated flag.
            ctRateThisApp.Visibility = AppRated ? ViewStates.Gone : ViewStates.Visible;

            imgAdd.SetImageDrawable(IconHelper.Drawable(activity, GoogleMaterial.Icon.GmdAdd, 18, GetColor()));
            imgEdit.SetImageDrawable(IconHelper.Drawable(activity, GoogleMaterial.Icon.GmdEdit, 18, GetColor()));
            imgSettings.SetImageDrawable(IconHelper.Drawable(activity, GoogleMaterial.Icon.GmdSettings, 22, GetColor()));
            imgRateThisApp.SetImageDrawable(IconHelper.Drawable(activity, GoogleMaterial.Icon.GmdThumbUp, 22, GetColor()));
            imgRecentInvites.SetImageDrawable(IconHelper.Drawable(activity, GoogleMaterial.Icon.GmdContacts, 22, GetColor()));
            imgInviteFriends.SetImageDrawable(IconHelper.Drawable(activity, GoogleMaterial.Icon.GmdPersonAdd, 24, GetColor()));

            Divider1.SetBackgroundColor(new Color(ContextCompat.GetColor(activity, ThemeHelper.DividerColor)));
            Divider2.SetBackgroundColor(new Color(ContextCompat.GetColor(activity, ThemeHelper.DividerColor)));
            Divider3.SetBackgroundColor(new Color(ContextCompat.GetColor(activity, ThemeHelper.DividerColor)));
        }

        #endregion

        #region - - - - - - - - - - - - - Data - - - - - - - - - - - - -

        /// <summary>
        /// Reloads accounts from storage, marks the one whose Id matches Globals.User as selected
        /// and moves it to the front. With SendChanged true, the host is also given that account.
        /// Without a signed-in user, the stored order is kept and nothing is marked, and
        /// ShowAccounts then redraws.
        /// </summary>
        internal async void ShowProfiles(bool SendChanged)
        {
            accounts = await AccountsDb.GetAccounts();

            if (Globals.User != null)
            {
                foreach (UserInfo user in accounts)
                {
                    user.Selected = user.Id == Globals.User.Id;

                    if (user.Selected & SendChanged && activity != null)
                    {
                        activity.ProfileChanged(user);
                    }
                }

                accounts = accounts.OrderByDescending(p => p.Selected).ToList();
            }

            ShowAccounts();
        }

        internal void StartAddNewAccount()
        {
            Intent intent = new Intent(activity, typeof(AuthActivity));

            intent.PutExtra(ActivityConsts.ADDNEWACCOUNT, true);

            activity.StartActivityForResult(intent, 1);
        }

        /// <summary>
        /// This can be called before injection has run, so it polls every 100 ms until the badge
        /// view exists. A count of 0 hides the badge, which RecentInvitesClick reads as no invites.
        /// </summary>
        internal async void SetRecentBadge(int Count)
        {
            while (lblRecentInvitesBadge == null)
            {
                await System.Threading.Tasks.Task.Delay(100);
            }

            lblRecentInvitesBadge.Text = Count.ToString();

            lblRecentInvitesBadge.Visibility = Count == 0 ? ViewStates.Gone : ViewStates.Visible;
        }

        #endregion

        #region - - - - - - - - - - - - - Warnings - - - - - - - - - - - - -

        private bool isBackgroundRestricted;
        private bool isDataRestricted;

        /// <summary>
        /// Stores both flags for ShowWarningsClick and reveals the warning row and divider, with
        /// red text and icon. The colour lookups need activity to be set already.
        /// </summary>
        internal void ShowWarnings(bool IsBackgroundRestricted, bool IsDataRestricted)
        {
            isDataRestricted = IsDataRestricted;
            isBackgroundRestricted = IsBackgroundRestricted;

            ctWarnings.Click += ShowWarningsClick;

            ctWarnings.Visibility = ViewStates.Visible;

            DividerWarnings.Visibility = ViewStates.Visible;

            lblWarnings.Text = GlobalResources.ShowWarnings;

            lblWarnings.SetTextColor(new Color(ContextCompat.GetColor(activity, Resource.Color.colorRedText)));
            imgWarnings.SetImageDrawable(IconHelper.Drawable(activity, GoogleMaterial.Icon.GmdWarning, 22, Resource.Color.colorRedText));
            DividerWarnings.SetBackgroundColor(new Color(ContextCompat.GetColor(activity, ThemeHelper.DividerColor)));
        }

        /// <summary>
        /// Builds a numbered list of the active restrictions. With both set, background is item 1
        /// and data is item 2; with only data set, data is item 1. With neither set, only the
        /// heading and the restart note remain.
        /// </summary>
        private void ShowWarningsClick(object sender, EventArgs e)
        {
            string Message = GlobalResources.AppHasRestrictions + ":\r\n\r\n";

            if (isBackgroundRestricted)
            {
                Message += "1. " + GlobalResources.IsBackgroundRestricted;
            }

            if (isDataRestricted)
            {
                Message += (isBackgroundRestricted ? "\r\n\r\n2" : "1") + ". " + GlobalResources.IsDataRestricted;
            }

            Message += "\r\n\r\n" + GlobalResources.RestartAppAfterChangeSettings;

            MessagesHelper msg = new MessagesHelper();

            msg.ShowMessage(Message, GlobalResources.Warnings);
        }

        #endregion
    }
}
