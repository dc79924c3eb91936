using System.Linq;
using Android.App;
using Com.XW.Repo;
using Torrobex.Auth;
using Torrobex.Communication;
using Torrobex.Data;
using Torrobex.Json;
using Torrobex.Shared;
using Android.Content;
using Android.Views;
using Android.Widget;
using Torrobex.Resources.Strings;
using Torrobex.UI;
using Xunit;

namespace Torrobex.Tests
{
    /// <summary>
    /// The app's jobs that run through the Java-binding libraries (on their stand-ins in stubs/JavaLibraries).
    /// </summary>
    [Collection("server")]
    public class LibraryTests
    {
        [Fact]
        public void WelcomeTutorialOpensItsPagesAndFinishesOnTheLast()
        {
            AppStart.NewInstall();
            AppStart.Launch();
            Host.Post(() => Host.Top.StartActivity(new Intent("b.w")));
            var welcome = Host.WaitFor<WelcomeActivity>();
            // The tutorial fragment that WelcomeActivity puts in; the host has run it into its container.
            var tutorial = (WelcomeFragment)welcome.FragmentManager.Fragments.Single();
            Assert.Equal(WelcomeResources.Welcome, ((TextView)tutorial.ViewPager.GetChildAt(0).FindViewById(2131362390)).Text);

            // Next opens each page; on the last it reads Finish, Skip is gone, and Next ends the tutorial with OK.
            var next = welcome.FindViewById<TextView>(Resource.Id.nextButton);
            for (int page = 1; page < 4; page++)
                Host.Post(() => next.PerformClick());
            Host.Idle();
            Assert.Equal(4, tutorial.ViewPager.ChildCount);
            Assert.Equal(WelcomeResources.Security, ((TextView)tutorial.ViewPager.GetChildAt(3).FindViewById(2131362363)).Text);
            Assert.Equal((WelcomeResources.Finish, ViewStates.Gone), (next.Text, tutorial.SkipButton.Visibility));
            Host.Post(() => next.PerformClick());
            Assert.True(AppStart.Until(() => !Host.Activities.Contains(welcome)));
            Assert.Equal(Result.Ok, welcome.ResultCode);
            Assert.Empty(Host.Errors);
        }

        [Fact]
        public void SelfDestructTimeSetOnTheSeekBarGoesWithTheMessage()
        {
            AppStart.NewInstall();
            AppStart.Launch();
            AppStart.SignInAnonymously("Cleo");
            var main = Host.WaitFor<MainActivity>();
            UserInfo cleo = Globals.User;
            // A friend signed in on this device too (the app allows several accounts); both announced to the server.
            UserInfo dan = new AuthHandlerFunctions().GetUserInfo("dan", "dan@example.org", "dan@example.org", AuthProviders.Mail);
            Assert.True(AccountsDb.InsertOrUpdateAccount(dan, Globals.DeviceId, true, false).Result);
            // The client's own Hello (the service's) may already hold both; dan's is said when the client is up.
            Assert.True(AppStart.Until(() => Globals.Client.SignalingStarted && Globals.UsersOnline.ContainsKey(cleo.Id)));
            Globals.Client.HelloAsync(AccountsDb.GetShortProfile(dan.Id).Result).Wait();
            Assert.True(Globals.UsersOnline.ContainsKey(dan.Id));
            FriendsDb.InsertFriends(cleo.Id, new() { new InviteProfile { Id = dan.Id, Name = "dan", Picture = "-" } }, true).Wait();
            FriendsDb.InsertFriends(dan.Id, new() { new InviteProfile { Id = cleo.Id, Name = "Cleo", Picture = "-" } }, true).Wait();

            Host.Post(() => new CommonFunctions(main).StartChat(cleo.Id, dan.Id));
            var chat = Host.WaitFor<ChatActivity>();
            Host.Post(() =>
            {
                chat.FindViewById<BubbleSeekBar>(Resource.Id.seek_lifetime).SetProgress(30);
                chat.FindViewById<EditText>(Resource.Id.edt_chat).Text = "gone in 30";
                chat.FindViewById(Resource.Id.btn_send).PerformClick();
            });

            DetailChat received = null;
            Assert.True(AppStart.Until(() => (received = MessagesDb.GetChatMessages(new ShortProfile { Id = dan.Id }, new ShortProfile { Id = cleo.Id }, false, false).Result.SingleOrDefault()) != null));
            Assert.Equal(("gone in 30", 30), (ConversationHelper.GetMessage(received.Message).Text, received.Lifetime));
            Assert.Empty(Host.Errors);
        }
    }
}
