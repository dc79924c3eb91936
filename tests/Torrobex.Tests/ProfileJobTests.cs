using System.Collections.Generic;
using System.Linq;
using Android.App;
using Android.Views;
using Android.Widget;
using AndroidX.RecyclerView.Widget;
using AndroidX.ViewPager.Widget;
using Torrobex.Communication;
using Torrobex.Data;
using Torrobex.Shared;
using Torrobex.UI;
using Xunit;

namespace Torrobex.Tests
{
    /// <summary>
    /// The main screen's tabs, the profile, the media screens, locations and the settings, from the app's start.
    /// </summary>
    [Collection("server")]
    public class ProfileJobTests
    {
        private readonly ServerFixture server;

        public ProfileJobTests(ServerFixture server)
        {
            this.server = server;
        }

        // Every text shown under a view.
        private static List<string> Texts(View view)
        {
            var texts = new List<string>();
            if (view is TextView text && !string.IsNullOrEmpty(text.Text)) texts.Add(text.Text);
            if (view is ViewGroup group)
                for (int i = 0; i < group.ChildCount; i++) texts.AddRange(Texts(group.GetChildAt(i)));
            return texts;
        }

        // The pager's page that shows this tab's fragment.
        private static View Page(ViewPager pager, int position)
        {
            var fragment = ((AndroidX.Fragment.App.FragmentPagerAdapter)pager.Adapter).GetItem(position);
            return Enumerable.Range(0, pager.ChildCount).Select(pager.GetChildAt).SingleOrDefault(v => pager.Adapter.IsViewFromObject(v, fragment));
        }

        // A tap on a list's row, as the touch reaches the list.
        internal static void Tap(RecyclerView list, int row)
        {
            foreach (var action in new[] { MotionEventActions.Down, MotionEventActions.Up })
                Host.Post(() => list.DispatchTouchEvent(MotionEvent.Obtain(0, 0, action, 10, row * RecyclerView.RowHeight + 10, 0)));
        }

        // A friend of the signed-in user, both ways, as an accepted invite leaves them, with one message from the friend;
        // signed in on this device as a further account.
        private static async System.Threading.Tasks.Task<string> FriendWithAMessage(string name, string text)
        {
            var friend = new Auth.AuthHandlerFunctions().GetUserInfo(name, name + "@example.org", name + "@example.org", AuthProviders.Mail);
            Assert.True(await AccountsDb.InsertOrUpdateAccount(friend, Globals.DeviceId, false, true));
            await FriendsDb.InsertFriends(Globals.User.Id, new() { new InviteProfile { Id = friend.Id, Name = name, Picture = "-" } }, true);
            await FriendsDb.InsertFriends(friend.Id, new() { new InviteProfile { Id = Globals.User.Id, Name = Globals.User.Name, Picture = "-" } }, true);
            string message = Json.JsonHelper.ConvertToJson(new TextMessage { Text = text, Links = new() }, false, false);
            Assert.True(await MessagesDb.SaveMessage(new ChatMessage { UserId = Globals.User.Id, FriendId = friend.Id, Message = message, Type = MessageType.Text, TimeTicks = System.DateTime.UtcNow.Ticks }, false, true, false));
            return friend.Id;
        }

        [Fact]
        public async System.Threading.Tasks.Task MainScreenShowsItsFourTabsThroughThePager()
        {
            AppStart.NewInstall();
            AppStart.Launch();
            AppStart.SignInAnonymously("Anna");
            Assert.NotNull(Host.WaitFor<MainActivity>());
            string friendId = await FriendWithAMessage("Ben", "hello Anna");
            Host.Stop();
            AppStart.Launch();

            var pager = Host.WaitFor<MainActivity>().FindViewById<ViewPager>(Resource.Id.viewPager);
            Assert.True(AppStart.Until(() => Enumerable.Range(0, 4).All(i => Page(pager, i) != null)));
            Assert.True(AppStart.Until(() => Page(pager, 0).FindViewById(Resource.Id.layoutNoMedia).Visibility == ViewStates.Visible));
            Assert.True(AppStart.Until(() => Texts(Page(pager, 1)).Contains("Ben")));
            Assert.True(AppStart.Until(() => Texts(Page(pager, 2)).Contains("hello Anna")));
            Assert.True(AppStart.Until(() => Texts(Page(pager, 3)).Any(t => t.StartsWith("Anna"))));

            // A tap on the chats tab's row opens that chat.
            Host.Post(() => pager.CurrentItem = 2);
            Tap(Page(pager, 2).FindViewById<RecyclerView>(Resource.Id.rclPosts), 0);
            Assert.Equal(friendId, Host.WaitFor<ChatActivity>()?.Intent.GetStringExtra(ActivityConsts.FRIENDID));
            Assert.Empty(Host.Errors);
        }
    
        // The screen's back button.
        internal static void Back() => Host.Post(() => ((AndroidX.Activity.ComponentActivity)Host.Top).OnBackPressedDispatcher.OnBackPressed());

        // The settings section (or header page) shown now.
        private static T Section<T>() where T : AndroidX.Preference.PreferenceFragmentCompat
        {
            T section = null;
            Assert.True(AppStart.Until(() => (section = (Host.Top as SettingsActivity)?.SupportFragmentManager.Fragments.OfType<T>().LastOrDefault(f => f.IsVisible)) != null));
            return section;
        }

        // A text preference's dialog answered with OK: the change handler is asked, then the value is kept.
        private static void EnterText(AndroidX.Preference.EditTextPreference preference, string text) => Host.Post(() =>
        {
            var ask = typeof(AndroidX.Preference.Preference).GetMethod("CallChangeListener", System.Reflection.BindingFlags.NonPublic | System.Reflection.BindingFlags.Instance);
            if ((bool)ask.Invoke(preference, new object[] { new Java.Lang.String(text) })) preference.Text = text;
        });

        // Anna signed in with a friend, another account of the device, both online (announced as each sign-in does it).
        private static async System.Threading.Tasks.Task<string> AnnaAndAFriendOnline(string friend)
        {
            AppStart.NewInstall();
            AppStart.Launch();
            AppStart.SignInAnonymously("Anna");
            Assert.NotNull(Host.WaitFor<MainActivity>());
            string friendId = await FriendWithAMessage(friend, "hello Anna");
            foreach (var id in new[] { Globals.User.Id, friendId })
                await Globals.Client.HelloAsync(await AccountsDb.GetShortProfile(id));
            Assert.True(Globals.UsersOnline.ContainsKey(Globals.User.Id) && Globals.UsersOnline.ContainsKey(friendId));
            return friendId;
        }

        // Anna's name and status as her friend's side holds them.
        private static FriendsOverview AsFriendSeesAnna(string friendId) =>
            FriendsDb.GetFriendsOverview(friendId, true, false).Result.SingleOrDefault(f => f.Id == Globals.User.Id);

        [Fact]
        public async System.Threading.Tasks.Task ProfileNameChangedInTheSettingsReachesAFriend()
        {
            string beaId = await AnnaAndAFriendOnline("Bea");
            var pager = Host.WaitFor<MainActivity>().FindViewById<ViewPager>(Resource.Id.viewPager);
            Host.Post(() => pager.CurrentItem = 3);
            AppStart.Click(Resource.Id.ctSettings);
            Host.Post(() => Section<HeadersFragment>().PreferenceScreen.GetPreference(0).PerformClick());
            var profile = Section<ProfileSettingsFragment>();
            var name = (AndroidX.Preference.EditTextPreference)profile.FindPreference(Data.SettingsDb.PROFILENAME);
            Assert.Equal("Anna", name.Summary);

            EnterText(name, "Anna Maria");
            Assert.True(AppStart.Until(() => name.Summary == "Anna Maria"));
            Back();
            Back();

            Assert.True(AppStart.Until(() => Host.Top is MainActivity));
            Assert.Equal("Anna Maria", Globals.User.Name);
            Assert.True(AppStart.Until(() => AsFriendSeesAnna(beaId)?.Name == "Anna Maria"));
            Assert.Empty(Host.Errors);
        }
    }
}
