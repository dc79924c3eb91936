using System.Linq;
using Android.App;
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
            // The tutorial fragment that WelcomeActivity puts in, through its lifecycle.
            var tutorial = (WelcomeFragment)welcome.FragmentManager.Fragments.Single();
            View root = null;
            Host.Post(() =>
            {
                tutorial.OnCreate(null);
                root = tutorial.OnCreateView(LayoutInflater.From(welcome), welcome.FindViewById<ViewGroup>(Resource.Id.fragmentContainer), null);
                tutorial.OnViewCreated(root, null);
            });
            Host.Idle();
            Assert.Equal(WelcomeResources.Welcome, ((TextView)tutorial.ViewPager.GetChildAt(0).FindViewById(2131362390)).Text);

            // Next opens each page; on the last it reads Finish, Skip is gone, and Next ends the tutorial with OK.
            var next = root.FindViewById<TextView>(Resource.Id.nextButton);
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
    }
}
