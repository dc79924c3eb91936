using System.Collections.Generic;
using System.Linq;
using Android.App;
using Android.Content;
using Android.Net;
using Android.OS;
using Android.Views;
using AndroidX.ViewPager.Widget;
using Com.Lilarcor.Cheeseknife;
using Google.Android.Material.Tabs;
using Torrobex.Auth;
using Torrobex.Data;
using Torrobex.Services;
using Torrobex.Shared;
using Xamarin.Essentials;

namespace Torrobex.UI
{
    /// <summary>
    /// The main screen that AuthActivity opens after sign-in. Its tabs (MainAdapter: timeline,
    /// friends, chats, more) are refreshed by the events MainHelper passes on while it is shown.
    /// </summary>
    [Activity(Label = "@string/my_name")]
    internal class MainActivity : MultiSelectActivity, IMainListner
    {
        private HomeFragment home;
        private FriendsFragment friends;
        private ChatsFragment chats;
        private DrawerFragment drawer;

        [InjectView(Resource.Id.tabLayout)] private readonly TabLayout tabLayout;
        [InjectView(Resource.Id.viewPager)] private readonly ViewPager viewPager;

        /// <summary>
        /// The tab shown, when it is a list; the drawer tab is not.
        /// </summary>
        private MainFragment Current => (viewPager?.Adapter as MainAdapter)?.GetItem(viewPager.CurrentItem) as MainFragment;

        protected override void OnCreate(Bundle savedInstanceState)
        {
            base.OnCreate(savedInstanceState);
            SetContentView(Resource.Layout.Main);
            Cheeseknife.Inject(this);
            SetToolBar(false, true, true);
            ConfigureTouch();
            MainHelper.Main = this;
        }

        protected override void OnPostCreate(Bundle savedInstanceState)
        {
            base.OnPostCreate(savedInstanceState);
            // As in HomeActivity: after recreation the fragment manager has restored the tabs, so
            // they are taken from it instead of being made twice.
            var restored = SupportFragmentManager.Fragments;
            home = restored.OfType<HomeFragment>().FirstOrDefault() ?? new HomeFragment("HOME");
            friends = restored.OfType<FriendsFragment>().FirstOrDefault() ?? new FriendsFragment("FRIENDS");
            chats = restored.OfType<ChatsFragment>().FirstOrDefault() ?? new ChatsFragment("CHATS");
            drawer = restored.OfType<DrawerFragment>().FirstOrDefault() ?? new DrawerFragment("DRAWER");
            viewPager.OffscreenPageLimit = 4;
            viewPager.Adapter = new MainAdapter(SupportFragmentManager, home, friends, chats, drawer);
            ConfigureTabs(viewPager, tabLayout);
            OpenInvite(Intent);
            OpenRequestedChat(Intent);
        }

        /// <summary>
        /// A chat that a shortcut or a notification asked for (its FRIENDID, which AuthActivity
        /// forwarded) opens over the tabs; the extra is then removed, so a recreated screen does
        /// not open it again.
        /// </summary>
        private void OpenRequestedChat(Intent intent)
        {
            var friendId = intent?.GetStringExtra(ActivityConsts.FRIENDID);
            if (string.IsNullOrWhiteSpace(friendId) || Globals.User == null) return;
            intent.RemoveExtra(ActivityConsts.FRIENDID);
            new CommonFunctions(this).StartChat(Globals.User.Id, friendId);
        }

        /// <summary>
        /// An invite link that AuthActivity forwarded (its action and data): the invite is loaded
        /// and shown for the current account to accept. The action is then cleared, so a recreated
        /// screen does not show it again.
        /// </summary>
        private async void OpenInvite(Intent intent)
        {
            var link = intent?.Data;
            if (link == null || intent.Action != Intent.ActionView || Globals.User == null) return;
            intent.SetAction(Intent.ActionMain);
            var invite = await new InvitesHelper(this).GetInvite(link.Scheme, link.Host, link.Path);
            if (invite != null)
                MainThread.BeginInvokeOnMainThread(() => new InviteFragment(Globals.User, invite).Show(SupportFragmentManager, null));
        }

        protected override void OnDestroy()
        {
            MainHelper.Main = null;
            base.OnDestroy();
        }

        /// <summary>
        /// Results of the drawer's screens: an added account, the accounts screen (which may ask to
        /// add one), the settings and the home screen (a changed profile) show the accounts anew;
        /// the invites screen reports new friends and changed invites, whose badge then follows
        /// the invites still waiting. A new group from the chats tab's menu opens its chat.
        /// </summary>
        protected override void OnActivityResult(int requestCode, Result resultCode, Intent data)
        {
            base.OnActivityResult(requestCode, resultCode, data);
            if (resultCode != Result.Ok) return;
            switch ((ActivityResults)requestCode)
            {
                case ActivityResults.HandleAccounts when data.GetBooleanExtra(ActivityConsts.ADDNEWACCOUNT, false):
                    drawer?.StartAddNewAccount();
                    break;
                case ActivityResults.AddAccount:
                case ActivityResults.HandleAccounts:
                case ActivityResults.Settings:
                case ActivityResults.StartActivity:
                    drawer?.ShowProfiles(true);
                    break;
                case ActivityResults.HandleInvites:
                    if (data.GetBooleanExtra(ActivityConsts.ADDNEWFRIENDS, false)) UpdateAllLists();
                    if (data.GetBooleanExtra(ActivityConsts.CHANGEDINVITES, false)) ShowInvitesWaiting();
                    break;
                case ActivityResults.AddGroup:
                    UpdateAllLists();
                    new CommonFunctions(this).StartChat(Globals.User.Id, data.GetStringExtra(ActivityConsts.NEWGROUP));
                    break;
            }
        }

        /// <summary>
        /// The badge shows how many invites of the current account are still to be handled.
        /// </summary>
        private async void ShowInvitesWaiting()
        {
            var waiting = await new InvitesHelper(this).GetInvitesToHandle(Globals.User.Id);
            int count = waiting.AcceptedInvites.Count + waiting.NewInvites.Count + waiting.NotAcceptedInvites.Count;
            MainThread.BeginInvokeOnMainThread(() => drawer?.SetRecentBadge(count));
        }

        /// <summary>
        /// Long presses select nothing here; a tap opens the entry under it in the shown list.
        /// </summary>
        public override void OnLongPress(MotionEvent e) { }

        public override bool OnSingleTapUp(MotionEvent e)
        {
            var list = Current?.List;
            int position = list == null ? -1 : list.GetChildAdapterPosition(list.FindChildViewUnder(e.GetX(), e.GetY()));
            return position != -1 && Current.SingleTap(position);
        }

        /// <summary>
        /// The drawer's account switch: the chosen account becomes the current one, also on the
        /// next start, and every list is loaded for it.
        /// </summary>
        internal async void ProfileChanged(UserInfo user)
        {
            if (Globals.User?.Id != user.Id)
            {
                Globals.User = AccountsDb.GetAccountProfile(user.Id);
                await SettingsDb.SetGlobalStringValueAsync(SettingsDb.CURRENTACCOUNT, user.Id);
            }
            UpdateAllLists();
        }

        /// <summary>
        /// Starts the main service if it is not running, and shows the drawer's warnings when the
        /// system restricts the app in the background (API 28) or the data saver is on (API 24).
        /// </summary>
        internal async void CheckServiceAndDataSettings()
        {
            await ServiceRunHelper.StartMainService(this, string.Empty, nameof(MainActivity), false);
            var activityManager = (ActivityManager)GetSystemService(ActivityService);
            var connectivityManager = (ConnectivityManager)GetSystemService(ConnectivityService);
            bool isBackgroundRestricted = (int)Build.VERSION.SdkInt >= 28 && activityManager.IsBackgroundRestricted;
            bool isDataRestricted = (int)Build.VERSION.SdkInt >= 24 && connectivityManager.RestrictBackgroundStatus == RestrictBackgroundStatus.Enabled;
            if (isBackgroundRestricted || isDataRestricted)
                MainThread.BeginInvokeOnMainThread(() => drawer?.ShowWarnings(isBackgroundRestricted, isDataRestricted));
        }

        /// <summary>
        /// With synchronize the friends are first asked for their newest posts; their answers come
        /// back through OnPostsChanged.
        /// </summary>
        internal void UpdatePostList(bool synchronize)
        {
            if (synchronize && Globals.User != null)
                Globals.Client.SendSynchronize(Globals.User.Id);
            home?.RefreshList();
        }

        internal void UpdateAllLists()
        {
            home?.RefreshList();
            friends?.RefreshList();
            chats?.RefreshList();
        }

        #region IMainListner: events for accounts other than the shown one are left to notifications

        public void OnNewMessage(string userId)
        {
            if (userId == Globals.User?.Id) chats?.RefreshList();
        }

        public void OnPostsChanged(string userId)
        {
            if (userId == Globals.User?.Id) UpdatePostList(false);
        }

        public void OnProfileReceived(string userId)
        {
            if (userId == Globals.User?.Id) UpdateAllLists();
        }

        public void OnMessageStateChanged(string userId)
        {
            if (userId == Globals.User?.Id) chats?.RefreshList();
        }

        public void OnInvites(HashSet<string> invites, bool newFinishedFriends)
        {
            MainThread.BeginInvokeOnMainThread(() => drawer?.SetRecentBadge(invites.Count));
            if (newFinishedFriends) friends?.RefreshList();
        }

        #endregion
    }
}
