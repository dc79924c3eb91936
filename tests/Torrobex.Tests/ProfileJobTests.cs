using System.Collections.Generic;
using System.Linq;
using Android.App;
using Android.Views;
using Android.Widget;
using AndroidX.RecyclerView.Widget;
using AndroidX.ViewPager.Widget;
using Torrobex.Communication;
using Torrobex.Data;
using Torrobex.Resources.Strings;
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

            // The drawer's "rate this app" opens the store's page of the app, which the user leaves; its row is gone.
            Assert.True(AppStart.Shows(Resource.Id.ctRateThisApp));
            AppStart.Click(Resource.Id.ctRateThisApp);
            var store = Host.WaitFor<SystemActivity>();
            Assert.Equal("market://details?id=" + store.PackageName, store.Request.Data?.ToString());
            Host.Post(store.Finish);
            Assert.NotNull(Host.WaitFor<MainActivity>());
            Assert.Equal(ViewStates.Gone, AppStart.Find(Resource.Id.ctRateThisApp).Visibility);

            // A tap on the chats tab's row opens that chat.
            Host.Post(() => pager.CurrentItem = 2);
            AppStart.Press(Page(pager, 2).FindViewById<RecyclerView>(Resource.Id.rclPosts), 0, hold: false);
            Assert.Equal(friendId, Host.WaitFor<ChatActivity>()?.Intent.GetStringExtra(ActivityConsts.FRIENDID));
            Assert.Empty(Host.Errors);
        }
    
        // The screen's back button.
        internal static void Back() => Host.Post(() => ((AndroidX.Activity.ComponentActivity)Host.Top).OnBackPressedDispatcher.OnBackPressed());

        // The settings section (or header page) shown now.
        private static T Section<T>() where T : AndroidX.Preference.PreferenceFragmentCompat
        {
            T section = null;
            // Read on the main thread, which changes the fragments.
            Assert.True(AppStart.Until(() =>
            {
                Host.Post(() => section = (Host.Top as SettingsActivity)?.SupportFragmentManager.Fragments.OfType<T>().LastOrDefault(f => f.IsVisible));
                return Host.Idle() && section != null;
            }));
            return section;
        }

        // A text preference's row tapped, and the dialog it opens answered: the text typed, then OK.
        private static void EnterText(AndroidX.Preference.EditTextPreference preference, string text)
        {
            int shown = Dialog.Shown.Count;
            Tap(preference);
            Dialog dialog = null;
            Assert.True(AppStart.Until(() => (dialog = Dialog.Shown.Skip(shown).LastOrDefault(d => d.IsShowing)) != null));
            Host.Post(() => dialog.FindViewById<EditText>(Android.Resource.Id.Edit).Text = text);
            Host.Post(() => dialog.FindViewById<Button>(Android.Resource.Id.Button1).PerformClick());
        }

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
            Assert.True(AppStart.Until(() => Globals.UsersOnline.ContainsKey(Globals.User.Id) && Globals.UsersOnline.ContainsKey(friendId)));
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
            var name = (AndroidX.Preference.EditTextPreference)profile.FindPreference(SettingsDb.PROFILENAME);
            Assert.Equal("Anna", name.Summary);

            EnterText(name, "Anna Maria");
            Assert.True(AppStart.Until(() => name.Summary == "Anna Maria"));
            Back();
            Back();

            var main = Host.WaitFor<MainActivity>();
            Assert.NotNull(main);
            Assert.Equal("Anna Maria", Globals.User.Name);
            Assert.True(AppStart.Until(() => main.FindViewById<TextView>(Resource.Id.lblName).Text == "Anna Maria (Anonymous)"));
            Assert.True(AppStart.Until(() => AsFriendSeesAnna(beaId)?.Name == "Anna Maria"));

            // Renamed again on the home screen (the timeline tab's menu), through its profile settings.
            Host.Post(() => pager.CurrentItem = 0);
            AppStart.Menu(Resource.Id.menu_home);
            Assert.NotNull(Host.WaitFor<HomeActivity>());
            AppStart.Menu(Resource.Id.nav_settings);
            name = (AndroidX.Preference.EditTextPreference)Section<ProfileSettingsFragment>().FindPreference(SettingsDb.PROFILENAME);
            EnterText(name, "Anna Lena");
            Assert.True(AppStart.Until(() => name.Summary == "Anna Lena"));
            Back();
            Assert.NotNull(Host.WaitFor<HomeActivity>());
            Back();
            Assert.Same(main, Host.WaitFor<MainActivity>());
            Assert.True(AppStart.Until(() => main.FindViewById<TextView>(Resource.Id.lblName).Text == "Anna Lena (Anonymous)"));
            Assert.Empty(Host.Errors);
        }
    
        [Fact]
        public async System.Threading.Tasks.Task StatusSetOnTheStatusScreenReachesAFriend()
        {
            string calId = await AnnaAndAFriendOnline("Cal");
            var main = Host.WaitFor<MainActivity>();
            Host.Post(() => main.FindViewById<ViewPager>(Resource.Id.viewPager).CurrentItem = 1);
            AppStart.Menu(Resource.Id.menu_more);
            AppStart.ChooseInSheet(Torrobex.Resources.Strings.GlobalResources.State);
            var status = Host.WaitFor<StatusActivity>();
            Assert.NotNull(status);

            AppStart.Type(Resource.Id.edtInput, "  On holiday ");
            AppStart.Click(Resource.Id.btnAdd);
            var list = status.FindViewById<RecyclerView>(Resource.Id.lstStates);
            int row = -1;
            Assert.True(AppStart.Until(() => (row = Enumerable.Range(0, list.ChildCount).FirstOrDefault(i => Texts(list.GetChildAt(i)).Contains("On holiday"), -1)) >= 0));
            AppStart.Press(list, row, hold: false);
            Assert.True(AppStart.Until(() => AccountsDb.GetUserStates(Globals.User.Id).Result.Item2 == "On holiday"));
            Back();

            Assert.True(AppStart.Until(() => Host.Top is MainActivity));
            Assert.True(AppStart.Until(() => AsFriendSeesAnna(calId)?.Status == "On holiday"));
            Assert.Empty(Host.Errors);
        }
    
        // The header of that section on the settings' first page, tapped; the section shown then.
        private static T OpenSection<T>(string fragment) where T : AndroidX.Preference.PreferenceFragmentCompat
        {
            var headers = Section<HeadersFragment>().PreferenceScreen;
            Host.Post(() => Enumerable.Range(0, headers.PreferenceCount).Select(headers.GetPreference).Single(p => p.Fragment == fragment).PerformClick());
            return Section<T>();
        }

        private static void Tap(AndroidX.Preference.Preference preference) => Host.Post(() => preference.PerformClick());

        // The titles that the rows of the settings list shown read.
        private static List<string> Titles()
        {
            var titles = new List<string>();
            Host.Post(() =>
            {
                var list = (ViewGroup)((ViewGroup)Host.Top.FindViewById(Resource.Id.container)).GetChildAt(0);
                for (int i = 0; i < list.ChildCount; i++)
                    titles.Add(((TextView)(list.GetChildAt(i).FindViewById(Android.Resource.Id.Title) ?? list.GetChildAt(i).FindViewById(Resource.Id.title))).Text);
            });
            Host.Idle();
            return titles;
        }

        // Each row of the section shown reads a title.
        private static void RowsTitled() => Assert.True(Titles() is var titles && titles.Count > 0 && titles.All(t => !string.IsNullOrWhiteSpace(t)));

        // A list's row tapped, and in the dialog it opens the entry of that text tapped, or (several) those checked, then OK.
        private static void Choose(AndroidX.Preference.Preference list, params string[] entries)
        {
            int shown = Dialog.Shown.Count;
            Tap(list);
            AndroidX.AppCompat.App.AlertDialog dialog = null;
            Assert.True(AppStart.Until(() => (dialog = Dialog.Shown.Skip(shown).OfType<AndroidX.AppCompat.App.AlertDialog>().LastOrDefault(d => d.IsShowing)) != null));
            Host.Post(() =>
            {
                var boxes = (ViewGroup)dialog.View;
                foreach (var box in Enumerable.Range(0, boxes.ChildCount).Select(boxes.GetChildAt).Cast<CompoundButton>())
                    if (box is RadioButton ? entries.Contains(box.Text) : entries.Contains(box.Text) != box.Checked) box.PerformClick();
                if (dialog.IsShowing) dialog.FindViewById<Button>(Android.Resource.Id.Button1).PerformClick();
            });
            Assert.True(AppStart.Until(() => !dialog.IsShowing));
        }

        [Fact]
        public void EachSettingsSectionShowsTheStoredValueAndWritesAChange()
        {
            AppStart.NewInstall();
            AppStart.Launch();
            AppStart.SignInAnonymously("Anna");
            var main = Host.WaitFor<MainActivity>();
            SettingsDb.SetGlobalBoolValue(SettingsDb.SAVERECORDEDTOALBUM, true);
            SettingsDb.SetGlobalBoolValue(SettingsDb.KEEPALIVEENABLED, false);
            SettingsDb.SetGlobalStringValue(SettingsDb.TONECALLRINGTONE, "content://media/internal/audio/media/Bells");
            Host.Post(() => main.FindViewById<ViewPager>(Resource.Id.viewPager).CurrentItem = 3);
            AppStart.Click(Resource.Id.ctSettings);
            Section<HeadersFragment>();
            Assert.Equal(new[] { PreferencesResources.HeaderProfile, PreferencesResources.HeaderCommon, PreferencesResources.HeaderConversations,
                PreferencesResources.HeaderNotifications, PreferencesResources.HeaderCalls, PreferencesResources.HeaderSecurity, PreferencesResources.HeaderHelp }, Titles());

            var profile = OpenSection<ProfileSettingsFragment>("ProfileSettingsFragment");
            RowsTitled();
            Assert.Equal("Anna", profile.FindPreference(SettingsDb.PROFILENAME).Summary);
            // Shown in the directory unless the user says otherwise.
            var directory = (AndroidX.Preference.SwitchPreference)profile.FindPreference(SettingsDb.SHOWINDIRECTORY);
            Assert.True(directory.Checked);
            foreach (var shown in new[] { false, true })
            {
                Tap(directory);
                Assert.True(AppStart.Until(() => SettingsDb.GetBoolValue(Globals.User.Id, string.Empty, SettingsDb.SHOWINDIRECTORY, !shown) == shown));
            }
            Back();
            var common = OpenSection<CommonFragment>("CommonFragment");
            RowsTitled();
            var serviceAlert = common.FindPreference(SettingsDb.SENDLIFEMINUTES);
            foreach (var minutes in new[] { "0", "60" })
            {
                Choose(serviceAlert, minutes);
                Assert.True(AppStart.Until(() => SettingsDb.GetGlobalStringValue(SettingsDb.SENDLIFEMINUTES) == minutes && serviceAlert.Summary == "SERVICEALERT " + minutes));
            }
            // The profile image is used by the modern style alone.
            var style = common.FindPreference(SettingsDb.APPSTYLE);
            var profileImage = (AndroidX.Preference.SwitchPreference)common.FindPreference(SettingsDb.USEPROFILEIMAGE);
            foreach (var (value, modern) in new[] { ("light", false), ("modern", true) })
            {
                Choose(style, "APPSTYLE " + value);
                Assert.True(AppStart.Until(() => SettingsDb.GetGlobalStringValue(SettingsDb.APPSTYLE) == value && style.Summary == "APPSTYLE " + value && profileImage.Enabled == modern));
            }
            foreach (var on in new[] { true, false })
            {
                Tap(profileImage);
                Assert.True(AppStart.Until(() => SettingsDb.GetGlobalBoolValue(SettingsDb.USEPROFILEIMAGE, !on) == on && profileImage.Checked == on));
            }
            // A fresh install is asked to ignore battery optimization; allowed on the system's page, the row goes.
            var battery = common.FindPreference("IGNOREBATTERYOPTIMIZATION");
            Assert.NotNull(battery);
            Tap(battery);
            var batteryPage = Host.WaitFor<SystemActivity>();
            Assert.Equal(Android.Provider.Settings.ActionRequestIgnoreBatteryOptimizations, batteryPage?.Request.Action);
            Host.Post(() => batteryPage.Answer());
            Assert.True(AppStart.Until(() => Host.Top is SettingsActivity && common.FindPreference("IGNOREBATTERYOPTIMIZATION") == null));
            var keepAlive = (AndroidX.Preference.SwitchPreference)common.FindPreference(SettingsDb.KEEPALIVEENABLED);
            Assert.False(keepAlive.Checked);
            Tap(keepAlive);
            Assert.True(AppStart.Until(() => SettingsDb.GetGlobalBoolValue(SettingsDb.KEEPALIVEENABLED, false) && !serviceAlert.Enabled));
            Back();
            Assert.Null(OpenSection<CommonFragment>("CommonFragment").FindPreference("IGNOREBATTERYOPTIMIZATION"));
            Back();
            var conversations = OpenSection<ConversationsFragment>("ConversationsFragment");
            RowsTitled();
            var lifetime = conversations.FindPreference(SettingsDb.LIFETIME);
            foreach (var (seconds, shown) in new[] { ("60", "60s"), ("0", GlobalResources.Endless) })
            {
                Choose(lifetime, seconds);
                Assert.True(AppStart.Until(() => SettingsDb.GetGlobalStringValue(SettingsDb.LIFETIME) == seconds && lifetime.Summary.EndsWith(": " + shown)));
            }
            var deleteOwn = (AndroidX.Preference.SwitchPreference)conversations.FindPreference(SettingsDb.DELETEOWNLIFETIME);
            foreach (var on in new[] { true, false })
            {
                Tap(deleteOwn);
                Assert.True(AppStart.Until(() => SettingsDb.GetGlobalBoolValue(SettingsDb.DELETEOWNLIFETIME, !on) == on && Globals.DeleteOwnLifetime == on));
            }
            // Mobile data loads images alone at first.
            var mobile = conversations.FindPreference(SettingsDb.CHATMOBILEDATAUSAGE);
            Assert.Equal(PreferencesResources.CHATDATAUSAGE_images, mobile.Summary);
            Choose(mobile, PreferencesResources.CHATDATAUSAGE_images, PreferencesResources.CHATDATAUSAGE_audio);
            Assert.True(AppStart.Until(() => new SettingsHelper().GetDataUsageSettings(SettingsDb.CHATMOBILEDATAUSAGE).Result is { Images: true, Audio: true, Video: false, Files: false }
                && mobile.Summary == PreferencesResources.CHATDATAUSAGE_images + ", " + PreferencesResources.CHATDATAUSAGE_audio));
            Choose(mobile, PreferencesResources.CHATDATAUSAGE_video);
            Assert.True(AppStart.Until(() => new SettingsHelper().GetDataUsageSettings(SettingsDb.CHATMOBILEDATAUSAGE).Result is { Images: false, Audio: false, Video: true, Files: false }
                && mobile.Summary == PreferencesResources.CHATDATAUSAGE_video));
            var saveRecorded = (AndroidX.Preference.SwitchPreference)conversations.FindPreference(SettingsDb.SAVERECORDEDTOALBUM);
            Assert.True(saveRecorded.Checked);
            Tap(saveRecorded);
            Assert.True(AppStart.Until(() => !SettingsDb.GetGlobalBoolValue(SettingsDb.SAVERECORDEDTOALBUM, true) && !saveRecorded.Checked));
            Back();
            var notifications = OpenSection<NotificationsFragment>("NotificationsFragment");
            RowsTitled();
            // A channel's row opens its page in the system's settings.
            Tap(notifications.FindPreference("MESSAGENOTIFICATIONSETTINGS"));
            var page = Host.WaitFor<SystemActivity>();
            Assert.Equal(("android.settings.CHANNEL_NOTIFICATION_SETTINGS", Torrobex.Services.NotificationHelper.GetStandardChannelId(NotificationType.MESSAGE)),
                (page?.Intent.Action, page.Intent.GetStringExtra("android.provider.extra.CHANNEL_ID")));
            Host.Post(() => page.Finish());
            Back();
            var calls = OpenSection<CallsFragment>("CallsFragment");
            RowsTitled();
            Assert.Equal("Bells", calls.FindPreference(SettingsDb.TONECALLRINGTONE).Summary);
            // A fresh install may not draw over other apps: the row asks, and the system's page allows it.
            int dialogs = Dialog.Shown.Count;
            Tap(calls.FindPreference("CALLERWINDOWSETTINGS"));
            Dialog ask = null;
            Assert.True(AppStart.Until(() => (ask = Dialog.Shown.Skip(dialogs).LastOrDefault(d => d.IsShowing)) != null));
            Host.Post(() => ask.FindViewById<Button>(Android.Resource.Id.Button1).PerformClick());
            var overlayPage = Host.WaitFor<SystemActivity>();
            Assert.Equal(Android.Provider.Settings.ActionManageOverlayPermission, overlayPage?.Request.Action);
            Host.Post(() => overlayPage.Answer());
            Assert.True(AppStart.Until(() => Host.Top is SettingsActivity));
            Back();
            Assert.Null(OpenSection<CallsFragment>("CallsFragment").FindPreference("CALLERWINDOWSETTINGS"));
            Back();
            var security = OpenSection<SecurityFragment>("SecurityFragment");
            RowsTitled();
            var lockApp = (AndroidX.Preference.SwitchPreference)security.FindPreference(SettingsDb.LOCKAPP);
            Assert.False(lockApp.Checked);
            // The lock is turned on only by a finger the sensor accepts.
            Plugin.Fingerprint.CrossFingerprint.Accepts = false;
            Tap(lockApp);
            Host.Idle();
            Plugin.Fingerprint.CrossFingerprint.Accepts = true;
            Assert.False(lockApp.Checked);
            Tap(lockApp);
            Assert.True(AppStart.Until(() => SettingsDb.GetGlobalBoolValue(SettingsDb.LOCKAPP, false) && lockApp.Checked));
            Back();
            var help = OpenSection<HelpFragment>("HelpFragment");
            RowsTitled();
            Assert.NotNull(help.FindPreference("CHECKUPDATE"));
            Back();
            Back();

            Assert.True(AppStart.Until(() => Host.Top is MainActivity));
            Assert.Empty(Host.Errors);
        }
    
        [Fact]
        public void RingtonePickedInTheSystemsPickerIsStored()
        {
            AppStart.NewInstall();
            AppStart.Launch();
            AppStart.SignInAnonymously("Anna");
            Host.Post(() => Host.WaitFor<MainActivity>().FindViewById<ViewPager>(Resource.Id.viewPager).CurrentItem = 3);
            AppStart.Click(Resource.Id.ctSettings);
            var tone = OpenSection<CallsFragment>("CallsFragment").FindPreference(SettingsDb.TONECALLRINGTONE);
            string chimes = System.IO.Path.Combine(System.IO.Directory.CreateTempSubdirectory().FullName, "Chimes.ogg");
            System.IO.File.WriteAllBytes(chimes, new byte[] { 1, 2, 3 });

            Tap(tone);
            var picker = Host.WaitFor<SystemActivity>();
            Assert.Equal(Android.Media.RingtoneManager.ActionRingtonePicker, picker?.Request.Action);
            Host.Post(() => picker.Answer(chimes));

            Assert.True(AppStart.Until(() => Host.Top is SettingsActivity && tone.Summary == "Chimes.ogg"));
            Assert.EndsWith(chimes, SettingsDb.GetGlobalStringValue(SettingsDb.TONECALLRINGTONE, string.Empty));
            Assert.Empty(Host.Errors);
        }

        [Fact]
        public async System.Threading.Tasks.Task FriendsLocationIsAskedAndShownOnTheMap()
        {
            string danId = await AnnaAndAFriendOnline("Dan");
            string annaId = Globals.User.Id;
            // Dan lets Anna see where he is (his friend screen's toggle) and tells her device so.
            Assert.True(await FriendsDb.AllowLoactionFriend(new PeerUsers { UserId = danId, FriendId = annaId }, true));
            await AccountsDb.MarkAsUpdated(danId);
            Globals.Client.SendSynchronize(danId, new() { annaId });
            Assert.True(AppStart.Until(() => FriendsDb.AllowedMeLocation(new PeerUsers { UserId = annaId, FriendId = danId }).Result));
            // Dan's device knows its place.
            AndroidX.Core.Content.ContextCompat.Granted.Add(Android.Manifest.Permission.AccessFineLocation);
            Xamarin.Essentials.Geolocation.Current = new Xamarin.Essentials.Location(52.52, 13.405);

            Host.Post(() => new CommonFunctions(Host.Top).StartFriendActivity(danId));
            var friend = Host.WaitFor<FriendActivity>();
            Assert.NotNull(friend);
            Host.Post(() => friend.FindViewById<ViewPager>(Resource.Id.viewpager).CurrentItem = 1);

            var map = Page(friend.FindViewById<ViewPager>(Resource.Id.viewpager), 1).FindViewById<Android.Webkit.WebView>(Resource.Id.location);
            Assert.True(AppStart.Until(() => map.Visibility == ViewStates.Visible));
            Assert.Contains("LoadMap(52.52,13.405, 'Dan'", map.Data);
            Assert.Empty(Host.Errors);
        }
    
        // A picture or video from the friend, its file in the public folder of its kind, as a received one is kept.
        private static async System.Threading.Tasks.Task ReceivedMedia(string friendId, MessageType type, string folder, string name)
        {
            string path = System.IO.Path.Combine(Android.OS.Environment.GetExternalStoragePublicDirectory(folder).AbsolutePath, System.Guid.NewGuid().ToString("N"), name);
            System.IO.Directory.CreateDirectory(System.IO.Path.GetDirectoryName(path));
            System.IO.File.WriteAllBytes(path, new byte[] { 1, 2, 3 });
            string media = Json.JsonHelper.ConvertToJson(new MediaItem { Filename = path, Original = name }, false, false);
            Assert.True(await MessagesDb.SaveMessage(new ChatMessage { UserId = Globals.User.Id, FriendId = friendId, Message = media, Type = type, TimeTicks = System.DateTime.UtcNow.Ticks }, true, true, false));
        }

        [Fact]
        public async System.Threading.Tasks.Task ChatsMediaAreListedShownInTheGalleryAndTheVideoPlays()
        {
            AppStart.NewInstall();
            AppStart.Launch();
            AppStart.SignInAnonymously("Anna");
            var main = Host.WaitFor<MainActivity>();
            string eveId = await FriendWithAMessage("Eve", "look");
            await ReceivedMedia(eveId, MessageType.Picture, Android.OS.Environment.DirectoryPictures, "beach.jpg");
            await ReceivedMedia(eveId, MessageType.Video, Android.OS.Environment.DirectoryMovies, "waves.mp4");

            Host.Post(() => new CommonFunctions(main).StartChat(Globals.User.Id, eveId));
            var chat = Host.WaitFor<ChatActivity>();
            AppStart.Menu(Resource.Id.action_galerry);
            var list = Host.WaitFor<MediaListActivity>();
            Assert.NotNull(list);
            var tabs = list.FindViewById<ViewPager>(Resource.Id.vwpMedias);
            Assert.True(AppStart.Until(() => tabs.Adapter?.Count == 2));
            var pictures = (MediaListFragment)((AndroidX.Fragment.App.FragmentPagerAdapter)tabs.Adapter).GetItem(0);
            int row = -1;
            Assert.True(AppStart.Until(() => (row = pictures.Adapter?.Items.FindIndex(i => (i as GalleryItem)?.Media != null) ?? -1) >= 0));
            AppStart.Press(pictures.List, row, hold: false);

            var gallery = Host.WaitFor<GalleryActivity>();
            Assert.NotNull(gallery);
            var pages = gallery.FindViewById<ViewPager>(Resource.Id.viewpager);
            GalleryItem Shown() => (GalleryItem)((GalleryAdapter)pages.Adapter).Medias[pages.CurrentItem];
            Assert.True(AppStart.Until(() => pages.Adapter?.Count == 2 && Shown().Media.Original == "beach.jpg"));
            Host.Post(() => pages.CurrentItem = pages.CurrentItem == 0 ? 1 : 0);
            Assert.True(AppStart.Until(() => Shown().Media.Original == "waves.mp4"));
            Host.Post(() => pages.FindViewWithTag($"{GalleryAdapter.VIEWNAME}{pages.CurrentItem}").FindViewById(Resource.Id.btnPlay).PerformClick());

            var player = Host.WaitFor<VideoActivity>();
            Assert.NotNull(player);
            var video = player.FindViewById<VideoView>(Resource.Id.playerView);
            Assert.True(AppStart.Until(() => video.IsPlaying));
            Assert.EndsWith("waves.mp4", video.VideoUri.Path);
            Assert.Empty(Host.Errors);
        }
    
        // Two pictures of a chat, held and tapped in its media screen: forwarded to the friend chosen, then deleted.
        [Fact]
        public async System.Threading.Tasks.Task PicturesSelectedInTheMediaListAreForwardedAndDeleted()
        {
            AppStart.NewInstall();
            AppStart.Launch();
            AppStart.SignInAnonymously("Anna");
            var main = Host.WaitFor<MainActivity>();
            string anna = Globals.User.Id;
            string eveId = await FriendWithAMessage("Eve", "look");
            string finId = await FriendWithAMessage("Fin", "hi");
            await ReceivedMedia(eveId, MessageType.Picture, Android.OS.Environment.DirectoryPictures, "beach.jpg");
            await ReceivedMedia(eveId, MessageType.Picture, Android.OS.Environment.DirectoryPictures, "dunes.jpg");
            System.Collections.Generic.List<DetailChat> Pictures(string friendId) => MessagesDb.GetChatMessages(new ShortProfile { Id = anna }, new ShortProfile { Id = friendId }, false, false).Result.Where(m => m.Type == MessageType.Picture).ToList();

            // Eve's chat (from the main screen), its media screen, the two pictures held and tapped.
            MediaListActivity list = null;
            void SelectBoth()
            {
                Host.Post(() => new CommonFunctions(main).StartChat(anna, eveId));
                Assert.NotNull(Host.WaitFor<ChatActivity>());
                AppStart.Menu(Resource.Id.action_galerry);
                list = Host.WaitFor<MediaListActivity>();
                Assert.NotNull(list);
                var tabs = list.FindViewById<ViewPager>(Resource.Id.vwpMedias);
                MediaListFragment pictures = null;
                int[] rows = null;
                Assert.True(AppStart.Until(() => (pictures = (tabs.Adapter as AndroidX.Fragment.App.FragmentPagerAdapter)?.GetItem(0) as MediaListFragment)?.Adapter?.Items is var items && items != null
                    && (rows = Enumerable.Range(0, items.Count).Where(i => (items[i] as GalleryItem)?.Media != null).ToArray()).Length == 2 && pictures.List.ChildCount == items.Count));
                AppStart.Press(pictures.List, rows[0], hold: true);
                Assert.True(AppStart.Until(() => list.ActionMode != null));
                AppStart.Press(pictures.List, rows[1], hold: false);
                Assert.True(AppStart.Until(() => pictures.Adapter.SelectedCount == 2));
            }
            bool Tap(int item)
            {
                bool taken = false;
                Host.Post(() => taken = list.ActionMode.Menu.PerformIdentifierAction(item, MenuPerformFlags.None));
                return Host.Idle() && taken;
            }

            // Forward: the friend chosen, Fin, whose chat opens in place of Eve's (ClearTop) and sends them.
            SelectBoth();
            Assert.True(Tap(Resource.Id.menu_forward));
            var select = Host.WaitFor<SelectActivity>();
            Assert.NotNull(select);
            int fin = -1;
            Assert.True(AppStart.Until(() => (fin = (select.FindViewById<RecyclerView>(Resource.Id.List).GetAdapter() as FriendsAdapter)?.Friends.FindIndex(f => f.Id == finId) ?? -1) >= 0));
            int shown = Acr.UserDialogs.UserDialogs.Shown.Count;
            Host.Post(() => select.OnClick(null, fin));
            Acr.UserDialogs.ConfirmConfig ask = null;
            Assert.True(AppStart.Until(() => (ask = Acr.UserDialogs.UserDialogs.Shown.Skip(shown).OfType<Acr.UserDialogs.ConfirmConfig>().FirstOrDefault()) != null));
            Host.Post(() => ask.OnAction(true));
            var finChat = Host.WaitFor<ChatActivity>(c => c.Intent.GetStringExtra(ActivityConsts.FRIENDID) == finId);
            Assert.NotNull(finChat);
            Assert.True(AppStart.Until(() => Pictures(finId).Count == 2));

            // Delete asks for the two and removes them.
            Host.Post(finChat.Finish);
            Assert.Same(main, Host.WaitFor<MainActivity>());
            SelectBoth();
            shown = Acr.UserDialogs.UserDialogs.Shown.Count;
            Assert.True(Tap(Resource.Id.menu_delete));
            Assert.True(AppStart.Until(() => (ask = Acr.UserDialogs.UserDialogs.Shown.Skip(shown).OfType<Acr.UserDialogs.ConfirmConfig>().FirstOrDefault()) != null));
            Assert.Equal(string.Format(Resources.Strings.GlobalResources.DeleteMessages, 2), ask.Message);
            Host.Post(() => ask.OnAction(true));
            Assert.True(AppStart.Until(() => Pictures(eveId).Count == 0));
            Assert.Equal(2, Pictures(finId).Count);
            Assert.Empty(Host.Errors);
        }

        [Fact]
        public async System.Threading.Tasks.Task LocationOfAFriendWhoDidNotAllowItIsNotAsked()
        {
            string finId = await AnnaAndAFriendOnline("Fin");
            Xamarin.Essentials.Geolocation.Current = new Xamarin.Essentials.Location(52.52, 13.405);

            Host.Post(() => new CommonFunctions(Host.Top).StartFriendActivity(finId));
            var friend = Host.WaitFor<FriendActivity>();
            var pager = friend.FindViewById<ViewPager>(Resource.Id.viewpager);
            Host.Post(() => pager.CurrentItem = 1);

            string refused = string.Format(ProfilesResources.LocationNotAllowed, "Fin");
            Assert.True(AppStart.Until(() => Texts(friend.FindViewById(Resource.Id.messagebar)).Contains(refused)));
            Assert.Equal(ViewStates.Gone, Page(pager, 1).FindViewById(Resource.Id.location).Visibility);
            // The toggles read their labels; Fin gave no address, so his about page shows no map.
            Assert.Equal((ProfilesResources.Following, ProfilesResources.ShareLocation),
                (friend.FindViewById<ToggleButton>(Resource.Id.btn_Following).Text, friend.FindViewById<ToggleButton>(Resource.Id.btn_Location).Text));
            Host.Post(() => pager.CurrentItem = 2);
            Assert.True(AppStart.Until(() => Texts(Page(pager, 2)).Contains("- " + ProfilesResources.NotSpecified + " -")));
            Assert.Equal(ViewStates.Gone, Page(pager, 2).FindViewById(Resource.Id.ctMap).Visibility);
        }

        [Fact]
        public void BlankProfileNameIsNotTaken()
        {
            AppStart.NewInstall();
            AppStart.Launch();
            AppStart.SignInAnonymously("Anna");
            Host.Post(() => new CommonFunctions(Host.WaitFor<MainActivity>()).StartSettings(Host.Top, "ProfileSettingsFragment"));
            var name = (AndroidX.Preference.EditTextPreference)Section<ProfileSettingsFragment>().FindPreference(SettingsDb.PROFILENAME);

            EnterText(name, "   ");
            Host.Idle();

            Assert.Equal("Anna", name.Summary);
            Assert.Equal("Anna", AccountsDb.GetAccountProfile(Globals.User.Id).Name);
        }
    }
}
