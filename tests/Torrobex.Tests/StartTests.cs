using System;
using System.Linq;
using System.Threading;
using Acr.UserDialogs;
using Android.App;
using Android.Views;
using Android.Widget;
using AndroidX.ViewPager.Widget;
using Torrobex.Auth;
using Torrobex.Communication;
using Torrobex.Data;
using Torrobex.Resources.Strings;
using Torrobex.Shared;
using Torrobex.UI;
using Xunit;

namespace Torrobex.Tests
{
    /// <summary>
    /// The app as a user meets it: started by the host (Android.App.Host), used through the views of its screens.
    /// </summary>
    internal static class AppStart
    {
        // A new install: the app's database holds no rows, no user is loaded and no connection is open.
        internal static void NewInstall()
        {
            // The app's async void work (some of it loops for good) runs free of the test's context, as on a device:
            // xunit would wait for each such method that the test thread starts.
            SynchronizationContext.SetSynchronizationContext(null);
            Host.Stop();
            // A connection that was still being made when the app stopped is stopped too, once it stands.
            Until(() =>
            {
                Globals.Client.StopSignalingAsTask().Wait();
                return !Globals.Client.SignalingStarted;
            });
            // What the app still delivers (a message for an account) ends before its rows go.
            Thread.Sleep(500);
            var connection = DataManager.Instance.Connection;
            foreach (var table in connection.QueryScalars<string>("SELECT name FROM sqlite_master WHERE type = 'table' AND name NOT LIKE 'sqlite_%'"))
                connection.Execute($"DELETE FROM \"{table}\"");
            Globals.User = null;
        }

        // The app started from the launcher, as the host does it.
        internal static void Launch()
        {
            Host.Errors.Clear();
            Host.Start(typeof(ChaosApp).Assembly);
        }

        internal static View Find(int id) => Host.Top?.FindViewById(id);
        internal static void Click(int id) => Host.Post(() => Find(id).PerformClick());
        internal static void Type(int id, string text) => Host.Post(() => ((TextView)Find(id)).Text = text);
        // A tap on an item of the options menu of the screen on top (its sub menus' too).
        internal static void Menu(int id)
        {
            bool taken = false;
            Host.Post(() => taken = Host.Top.OptionsMenu.PerformIdentifierAction(id, MenuPerformFlags.None));
            Assert.True(Host.Idle() && taken);
        }

        // A press on a row of the list: a tap, or held for a long press.
        internal static void Press(AndroidX.RecyclerView.Widget.RecyclerView list, int position, bool hold)
        {
            // The list binds its rows on the main thread after its adapter's items are loaded.
            Assert.True(Until(() => list.ChildCount > position));
            float y = position * AndroidX.RecyclerView.Widget.RecyclerView.RowHeight + 1;
            Host.Post(() =>
            {
                list.DispatchTouchEvent(MotionEvent.Obtain(0, 0, MotionEventActions.Down, 1, y, 0));
                list.DispatchTouchEvent(MotionEvent.Obtain(0, hold ? 1000 : 10, MotionEventActions.Up, 1, y, 0));
            });
        }

        // Waits for what the app does in the background (20 s at most).
        internal static bool Until(Func<bool> condition)
        {
            for (int i = 0; i < 200 && !condition(); i++) { Host.Idle(); Thread.Sleep(100); }
            return condition();
        }

        // What arrives later (pushes from the server): polled for up to 20 s.
        internal static async System.Threading.Tasks.Task<T> Until<T>(Func<System.Threading.Tasks.Task<T>> probe)
        {
            for (int i = 0; i < 200; i++)
            {
                T value = await probe();
                if (!Equals(value, default(T)))
                    return value;
                await System.Threading.Tasks.Task.Delay(100);
            }
            throw new TimeoutException();
        }

        // The button whose text is given, once the last bottom sheet shown holds it.
        internal static void ChooseInSheet(string text)
        {
            AndroidX.AppCompat.Widget.AppCompatButton button = null;
            Assert.True(AppStart.Until(() => Dialog.Shown.OfType<BottomSheet>().LastOrDefault() is { IsShowing: true } sheet && sheet.FindViewById<ViewGroup>(Resource.Id.main) is ViewGroup main
                && (button = Enumerable.Range(0, main.ChildCount).Select(main.GetChildAt).OfType<AndroidX.AppCompat.Widget.AppCompatButton>().SingleOrDefault(b => b.Text == text)) != null));
            Host.Post(() => button.PerformClick());
        }

        // The drawer's settings, opened at one of their sections.
        internal static SettingsActivity Settings(string section)
        {
            AppStart.Click(Resource.Id.ctSettings);
            var settings = Host.WaitFor<SettingsActivity>();
            Assert.NotNull(settings);
            Tap(settings, p => p.Fragment == section);
            // While the section replaces the headers, no list is shown for a moment.
            Assert.True(AppStart.Until(() => Shown(settings) is var shown && shown.Any() && shown.All(p => p.Fragment == null)));
            return settings;
        }

        internal static void Tap(SettingsActivity settings, Func<AndroidX.Preference.Preference, bool> match) => Host.Post(() => Shown(settings).First(match).PerformClick());

        // The preferences of the settings fragment shown, read on the main thread, which changes them.
        internal static System.Collections.Generic.List<AndroidX.Preference.Preference> Shown(SettingsActivity settings)
        {
            var shown = new System.Collections.Generic.List<AndroidX.Preference.Preference>();
            Host.Post(() =>
            {
                var screen = settings.SupportFragmentManager.Fragments.OfType<AndroidX.Preference.PreferenceFragmentCompat>().LastOrDefault()?.PreferenceScreen;
                for (int i = 0; i < (screen?.PreferenceCount ?? 0); i++)
                    shown.Add(screen.GetPreference(i));
            });
            Host.Idle();
            return shown;
        }

        internal static bool Shows(int id) => Until(() => Find(id)?.Visibility == ViewStates.Visible);

        // Ben signs in on a new install; Ann, a further account of the device, is his friend and the current user.
        internal static (string ann, string ben) TwoFriends()
        {
            AppStart.NewInstall();
            // The client of an earlier run goes, as with the process that ran it.
            Globals.Client.StopAll();
            Assert.True(AppStart.Until(() => !Globals.Client.SignalingStarted));
            AppStart.Launch();
            AppStart.SignInAnonymously("Ben");
            var main = Host.WaitFor<MainActivity>();
            string ben = Globals.User.Id;
            Assert.True(AppStart.Until(() => Globals.Client.SignalingStarted && Globals.UsersOnline.ContainsKey(ben)));

            UserInfo ann = new AuthHandlerFunctions().GetUserInfo("Ann", "ann@example.org", "ann@example.org", AuthProviders.Mail);
            Assert.True(AccountsDb.InsertOrUpdateAccount(ann, Globals.DeviceId, true, true).Result);
            Assert.True(Globals.Client.HelloAsync(AccountsDb.GetShortProfile(ann.Id).Result).Result);
            System.Threading.Tasks.Task.WaitAll(FriendsDb.InsertFriends(ann.Id, new() { new InviteProfile { Id = ben, Name = "Ben", Picture = "-" } }, true),
                FriendsDb.InsertFriends(ben, new() { new InviteProfile { Id = ann.Id, Name = "Ann", Picture = "-" } }, true));
            // The drawer's account switch makes Ann the current user and loads her lists.
            Host.Post(() => main.ProfileChanged(ann));
            Assert.True(AppStart.Until(() => Globals.User?.Id == ann.Id));
            return (ann.Id, ben);
        }

        // The launcher's anonymous sign-in: its button, the backup warning, a password, then the profile name.
        internal static void SignInAnonymously(string name)
        {
            Assert.True(Shows(Resource.Id.buttonContainer));
            int shown = UserDialogs.Shown.Count;
            Click(Resource.Id.anonButton);
            Assert.True(Until(() => UserDialogs.Shown.Skip(shown).OfType<ConfirmConfig>().Any()));
            UserDialogs.Shown.Skip(shown).OfType<ConfirmConfig>().First().OnAction(true);
            Type(Resource.Id.edtPassword, "a secret of mine");
            Click(Resource.Id.btnAnonAction);
            Assert.True(Shows(Resource.Id.inputAnonName));
            Type(Resource.Id.edtAnonName, name);
            Click(Resource.Id.btnAnonAction);
        }
    }

    [Collection("server")]
    public class StartTests
    {
        private readonly ServerFixture server;

        public StartTests(ServerFixture server)
        {
            this.server = server;
        }

        [Fact]
        public void NewUserSignsInAnonymouslyAndTheMainScreenOpensConnected()
        {
            AppStart.NewInstall();
            AppStart.Launch();
            Assert.IsType<AuthActivity>(Host.Top);
            Assert.True(AppStart.Shows(Resource.Id.buttonContainer));

            AppStart.Click(Resource.Id.anonButton);
            Assert.True(AppStart.Until(() => UserDialogs.Shown.LastOrDefault() is ConfirmConfig));
            ((ConfirmConfig)UserDialogs.Shown.Last()).OnAction(true);
            AppStart.Type(Resource.Id.edtPassword, "a secret of mine");
            AppStart.Click(Resource.Id.btnAnonAction);
            Assert.True(AppStart.Shows(Resource.Id.inputAnonName));
            AppStart.Click(Resource.Id.btnAnonAction);
            Assert.True(AppStart.Shows(Resource.Id.lblAnonError));
            Assert.Equal(ProfilesResources.EmptyInput, ((TextView)AppStart.Find(Resource.Id.lblAnonError)).Text);
            AppStart.Type(Resource.Id.edtAnonName, "Anna");
            AppStart.Click(Resource.Id.btnAnonAction);

            var main = Host.WaitFor<MainActivity>();
            Assert.NotNull(main);
            Assert.Equal(4, main.FindViewById<ViewPager>(Resource.Id.viewPager).Adapter.Count);
            Assert.Equal("Anna", Globals.User.Name);
            server.WaitForLog($"hello \\S+ users [^\\n]*({Globals.User.Id})").Wait();
            Assert.Empty(Host.Errors);
        }

        [Fact]
        public void SecondStartWithTheStoredAccountOpensTheMainScreen()
        {
            AppStart.NewInstall();
            AppStart.Launch();
            AppStart.SignInAnonymously("Ben");
            Assert.NotNull(Host.WaitFor<MainActivity>());

            Host.Stop();
            int shown = UserDialogs.Shown.Count;
            AppStart.Launch();

            Assert.NotNull(Host.WaitFor<MainActivity>());
            Assert.Equal("Ben", Globals.User.Name);
            Assert.Equal(shown, UserDialogs.Shown.Count);
            Assert.Empty(Host.Errors);
        }
    }
}
