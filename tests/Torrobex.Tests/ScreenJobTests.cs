using System;
using System.Collections.Generic;
using System.Linq;
using System.Text.RegularExpressions;
using System.Threading.Tasks;
using Acr.UserDialogs;
using Android.App;
using Android.Content;
using Android.Views;
using Android.Widget;
using AndroidX.AppCompat.Widget;
using AndroidX.ViewPager.Widget;
using Org.Webrtc;
using Torrobex.Auth;
using Torrobex.Communication;
using Torrobex.Data;
using Torrobex.Json;
using Torrobex.Resources.Strings;
using Torrobex.Shared;
using Torrobex.UI;
using Xunit;

namespace Torrobex.Tests
{
    /// <summary>
    /// The jobs of the screens that the first commit left empty, and the offers it left without a
    /// caller, each from the main screen through the host.
    /// </summary>
    [Collection("server")]
    public class ScreenJobTests
    {
        private readonly ServerFixture server;

        public ScreenJobTests(ServerFixture server)
        {
            this.server = server;
        }

        // A new install whose user signs in: the main screen, connected.
        private async Task<MainActivity> MainScreen(string name)
        {
            AppStart.NewInstall();
            AppStart.Launch();
            AppStart.SignInAnonymously(name);
            var main = Host.WaitFor<MainActivity>();
            Assert.NotNull(main);
            // Announced to the server, as the sign-in does (once per connection).
            Assert.True(await Globals.Client.HelloAsync(await AccountsDb.GetShortProfile(Globals.User.Id)));
            return main;
        }

        // A further account on this device, online; friends both ways with the shown one.
        private static async Task<UserInfo> Friend(string name)
        {
            UserInfo friend = new AuthHandlerFunctions().GetUserInfo(name, name + "@example.org", name + "@example.org", AuthProviders.Mail);
            Assert.True(await AccountsDb.InsertOrUpdateAccount(friend, Globals.DeviceId, false, true));
            Assert.True(await Globals.Client.HelloAsync(await AccountsDb.GetShortProfile(friend.Id)));
            await FriendsDb.InsertFriends(Globals.User.Id, new() { new InviteProfile { Id = friend.Id, Name = name, Picture = "-" } }, true);
            await FriendsDb.InsertFriends(friend.Id, new() { new InviteProfile { Id = Globals.User.Id, Name = Globals.User.Name, Picture = "-" } }, true);
            return friend;
        }

        private static Task<DetailChat> Received(UserInfo to, string fromId, MessageType type) =>
            AppStart.Until(async () => (await MessagesDb.GetChatMessages(new ShortProfile { Id = to.Id }, new ShortProfile { Id = fromId }, false, false)).FirstOrDefault(m => m.Type == type));

        [Fact]
        public async Task ForwardedMessageReachesTheChosenFriend()
        {
            var main = await MainScreen("Fay");
            UserInfo fay = Globals.User;
            UserInfo gus = await Friend("gus");
            var item = new ForwardItem { TimeTicks = DateTime.UtcNow.Ticks, Type = MessageType.Text, Message = JsonHelper.ConvertToJson(new TextMessage { Text = "passed on", Links = new() }, false, false) };

            // As a chat's forward action starts it, from another friend's chat.
            Host.Post(() => new SelectFunctions().StartSelect(main, "another", new HashSet<ForwardItem> { item }));
            var select = Host.WaitFor<SelectActivity>();
            int shown = UserDialogs.Shown.Count;
            Host.Post(() => select.OnClick(null, 0));
            Assert.True(AppStart.Until(() => UserDialogs.Shown.Skip(shown).OfType<ConfirmConfig>().Any()));
            UserDialogs.Shown.Skip(shown).OfType<ConfirmConfig>().First().OnAction(true);

            Assert.NotNull(Host.WaitFor<ChatActivity>());
            DetailChat received = await Received(gus, fay.Id, MessageType.Text);
            Assert.Equal("passed on", ConversationHelper.GetMessage(received.Message).Text);
        }

        [Fact]
        public async Task NewPostReachesAFollower()
        {
            var main = await MainScreen("Hal");
            UserInfo hal = Globals.User;
            UserInfo ivy = await Friend("ivy");
            // Ivy follows Hal, and her profile has told him so.
            Assert.True(await FriendsDb.FollowingFriend(new PeerUsers { UserId = ivy.Id, FriendId = hal.Id }, true));
            DataManager.Instance.Connection.Execute("UPDATE FRIENDS SET ISFOLLOWING = 1 WHERE ID = ? AND FRIENDID = ?", hal.Id, ivy.Id);

            Host.Post(() => new CommonFunctions(main).StartHomeActivity(main));
            Assert.NotNull(Host.WaitFor<HomeActivity>());
            AppStart.Click(Resource.Id.btnFab);
            Assert.NotNull(Host.WaitFor<PostActivity>());
            AppStart.Type(Resource.Id.edtPost, "Hello followers");
            AppStart.Click(Resource.Id.btnSend);

            Assert.NotNull(Host.WaitFor<HomeActivity>());
            Assert.Contains("Hello followers", (await PostsDb.GetPosts(hal.Id, string.Empty, false, false, 10, 0)).Select(p => p.Post));
            Assert.True(await AppStart.Until(async () => (await PostsDb.GetPosts(ivy.Id, hal.Id, false, false, 10, 0)).Any(p => p.Post == "Hello followers")));

            // A typed path holds a backslash and a "u" that start no unicode escape; the post is saved as typed.
            AppStart.Click(Resource.Id.btnFab);
            Assert.NotNull(Host.WaitFor<PostActivity>());
            AppStart.Type(Resource.Id.edtPost, @"Saved in C:\users\hal");
            AppStart.Click(Resource.Id.btnSend);
            Assert.NotNull(Host.WaitFor<HomeActivity>());
            Assert.Contains(@"Saved in C:\users\hal", (await PostsDb.GetPosts(hal.Id, string.Empty, false, false, 10, 0)).Select(p => p.Post));
        }

        [Fact]
        public async Task PickedPlaceGoesToTheFriendAsALocationMessage()
        {
            var main = await MainScreen("Jan");
            UserInfo jan = Globals.User;
            UserInfo kim = await Friend("kim");
            // The user lets the app know where the device is.
            AndroidX.Core.Content.ContextCompat.Granted.Add(Android.Manifest.Permission.AccessFineLocation);
            Xamarin.Essentials.Geolocation.Current = new Xamarin.Essentials.Location(48.1, 11.5);

            Host.Post(() => new CommonFunctions(main).StartChat(jan.Id, kim.Id));
            Assert.NotNull(Host.WaitFor<ChatActivity>());
            AppStart.Click(Resource.Id.btn_attachment);
            AppStart.ChooseInSheet(MenuResources.Location);

            DetailChat received = await Received(kim, jan.Id, MessageType.Location);
            var place = JsonHelper.ConvertToObject<GeoLocation>(received.Message);
            Assert.Equal((48.1, 11.5), (place.Lat, place.Long));
        }

        [Theory]
        [InlineData(false)]
        [InlineData(true)]
        public async Task CallBetweenTwoUsersConnects(bool video)
        {
            var main = await MainScreen("Uma");
            UserInfo uma = Globals.User;
            UserInfo vic = await Friend("vic");
            AndroidX.Core.Content.ContextCompat.Granted.Add(Android.Manifest.Permission.RecordAudio);
            AndroidX.Core.Content.ContextCompat.Granted.Add(Android.Manifest.Permission.Camera);

            // Uma calls (an audio or a video call); Vic, signed in on the same device, takes the call in the popup.
            Host.Post(() => new CommonFunctions(main).StartCall(uma.Id, vic.Id, video));
            Assert.NotNull(Host.WaitFor<CallPopup>());
            AppStart.Click(Resource.Id.btnGetCall);

            var answer = Host.WaitFor<MediaActivity>(m => m.Intent.GetStringExtra(ActivityConsts.USERID) == vic.Id);
            Assert.NotNull(answer);
            // Once connected an audio call shows its running time; a video call hides the call layout for the friend's picture.
            Assert.True(AppStart.Until(() => video ? answer.FindViewById(Resource.Id.layout_call).Visibility == ViewStates.Gone
                : Regex.IsMatch(answer.FindViewById<TextView>(Resource.Id.lblCallState).Text ?? "", @"^\d\d:\d\d:\d\d$")));
            // The audio output is a button of the audio call only (a video call picks it in its menu); a video call's menu
            // turns the camera to the back one and to the front again, as its item's icon shows.
            Assert.Equal(!video, answer.FindViewById(Resource.Id.switch_audio_button) != null);
            if (video)
                foreach (var camera in new[] { Com.Elretia.Typeface.GoogleMaterial.Icon.GmdCameraRear, Com.Elretia.Typeface.GoogleMaterial.Icon.GmdCameraFront })
                {
                    AppStart.Menu(Resource.Id.menu_camera_direction);
                    Assert.True(AppStart.Until(() => (answer.OptionsMenu.FindItem(Resource.Id.menu_camera_direction).Icon as Com.Elretia.Iconics.IconicsDrawable)?.Character
                        == new Com.Elretia.Iconics.IconicsDrawable(answer, camera).Character));
                }
            Assert.Empty(Host.Errors);
        }

        [Fact]
        public async Task ChatsTabSubMenuMakesAGroupAndOpensItsChat()
        {
            var main = await MainScreen("Ola");
            UserInfo ola = Globals.User;
            await Friend("pia");
            await Friend("quin");
            // The chats tab, then its more item in the main screen's menu.
            Host.Post(() => main.FindViewById<ViewPager>(Resource.Id.viewPager).CurrentItem = 2);
            AppStart.Menu(Resource.Id.menu_more);
            AppStart.ChooseInSheet(MenuResources.NewGroup);

            var group = Host.WaitFor<GroupActivity>();
            Assert.NotNull(group);
            AppStart.Type(Resource.Id.edtGroupname, "Team");
            Assert.True(AppStart.Until(() => group.FindViewById<AndroidX.RecyclerView.Widget.RecyclerView>(Resource.Id.List).GetAdapter()?.ItemCount == 2));
            Host.Post(() => { group.OnClick(null, 0); group.OnClick(null, 1); });
            AppStart.Click(Resource.Id.btnAddGroup);

            var chat = Host.WaitFor<ChatActivity>();
            Assert.NotNull(chat);
            var team = Assert.Single(await FriendsDb.GetFriendsOverview(ola.Id, true, false), f => f.IsGroup);
            Assert.Equal(("Team", team.Id), (team.Name, chat.Intent.GetStringExtra(ActivityConsts.FRIENDID)));
        }

        [Fact]
        public async Task InviteLinkOpensTheInviteAndItIsAccepted()
        {
            var main = await MainScreen("Sam");
            UserInfo sam = Globals.User;
            // The drawer's "invite friends": the share screen shows the invite text with its link, which Sam reads, then leaves.
            AppStart.Click(Resource.Id.ctInviteFriends);
            var share = Host.WaitFor<SystemActivity>();
            Assert.NotNull(share);
            Assert.Equal(($"{GlobalResources.InviteAFriend}:", Intent.ActionSend, "text/plain"), (share.Intent.GetStringExtra(Intent.ExtraTitle), share.Request.Action, share.Request.Type));
            string text = share.Request.GetStringExtra(Intent.ExtraText);
            Assert.Matches("https://", text);
            Host.Post(share.Finish);
            Assert.Same(main, Host.WaitFor<MainActivity>());

            // Rex, a further account of the device, is made current by the drawer's account switch.
            UserInfo rex = new AuthHandlerFunctions().GetUserInfo("rex", "rex@example.org", "rex@example.org", AuthProviders.Mail);
            Assert.True(await AccountsDb.InsertOrUpdateAccount(rex, Globals.DeviceId, false, true));
            Assert.True(await Globals.Client.HelloAsync(await AccountsDb.GetShortProfile(rex.Id)));
            Host.Post(() => main.ProfileChanged(rex));
            Assert.True(AppStart.Until(() => Globals.User?.Id == rex.Id));

            // The link, tapped in a browser, opens the app: the launcher, which hands it on to the main screen.
            Host.Stop();
            Host.Start(typeof(ChaosApp).Assembly, new Intent(Intent.ActionView, Android.Net.Uri.Parse(text.Substring(text.IndexOf("https://"))))
                .AddCategory(Intent.CategoryBrowsable));
            main = Host.WaitFor<MainActivity>();
            Assert.NotNull(main);
            InviteFragment invite = null;
            Assert.True(AppStart.Until(() => (invite = main.SupportFragmentManager.Fragments.OfType<InviteFragment>().FirstOrDefault())?.Dialog?.IsShowing == true));
            Host.Post(() => invite.Dialog.FindViewById<AppCompatButton>(Resource.Id.btnInvite).PerformClick());

            var invites = new InvitesHelper(null);
            InviteProfile accepted = await AppStart.Until(async () => (await invites.GetInvitesToHandle(sam.Id)).AcceptedInvites.SingleOrDefault());
            Assert.Equal(rex.Id, accepted.Id);
        }
    }
}
