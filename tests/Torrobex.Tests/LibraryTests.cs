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
            AppStart.SignInAnonymously("Wes");
            Assert.NotNull(Host.WaitFor<MainActivity>());
            AppStart.Tap(AppStart.Settings("HelpFragment"), p => p.Intent?.Action == "b.w");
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
            var (ann, ben) = AppStart.TwoFriends();
            var main = Host.WaitFor<MainActivity>();

            Host.Post(() => new CommonFunctions(main).StartChat(ann, ben));
            var chat = Host.WaitFor<ChatActivity>();
            Host.Post(() =>
            {
                chat.FindViewById<BubbleSeekBar>(Resource.Id.seek_lifetime).SetProgress(30);
                chat.FindViewById<EditText>(Resource.Id.edt_chat).Text = "gone in 30";
                chat.FindViewById(Resource.Id.btn_send).PerformClick();
            });

            DetailChat received = null;
            Assert.True(AppStart.Until(() => (received = MessagesDb.GetChatMessages(new ShortProfile { Id = ben }, new ShortProfile { Id = ann }, false, false).Result.SingleOrDefault()) != null));
            Assert.Equal(("gone in 30", 30), (ConversationHelper.GetMessage(received.Message).Text, received.Lifetime));
            Assert.Empty(Host.Errors);
        }
    }
}
