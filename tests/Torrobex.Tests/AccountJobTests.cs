using System;
using System.IO;
using System.Collections.Generic;
using System.Linq;
using System.Text.RegularExpressions;
using System.Threading.Tasks;
using Acr.UserDialogs;
using Android.App;
using Android.Views;
using AndroidX.Preference;
using AndroidX.RecyclerView.Widget;
using Android.Widget;
using Torrobex.Data;
using Torrobex.Resources.Strings;
using Torrobex.Shared;
using Torrobex.UI;
using Xunit;

namespace Torrobex.Tests
{
    /// <summary>
    /// The account jobs from the app's start: sign-in by mail, app lock, accounts, demo mode, search,
    /// desktops, feedback and about.
    /// </summary>
    [Collection("server")]
    public class AccountJobTests
    {
        private readonly ServerFixture server;

        public AccountJobTests(ServerFixture server)
        {
            this.server = server;
        }

        private static string Text(int id) => ((TextView)AppStart.Find(id)).Text;

        // The launcher's mail sign-in: the address, the code from the server's log, the profile name.
        private async Task SignInByMail(string mail, string name, string wrongCode = null)
        {
            Assert.True(AppStart.Shows(Resource.Id.buttonContainer));
            AppStart.Click(Resource.Id.lblMore);
            AppStart.Click(Resource.Id.mailButton);
            AppStart.Type(Resource.Id.edtMail, mail);
            AppStart.Click(Resource.Id.btnMailAction);
            Assert.True(AppStart.Until(() => Text(Resource.Id.lblMailState) == string.Format(ProfilesResources.EMailCodeSent, mail.ToLower())), Text(Resource.Id.lblMailError));
            if (wrongCode != null)
            {
                AppStart.Type(Resource.Id.edtMailCode, wrongCode);
                AppStart.Click(Resource.Id.btnMailAction);
                Assert.True(AppStart.Until(() => Text(Resource.Id.lblMailError) == ProfilesResources.VerificationFailed));
            }
            AppStart.Type(Resource.Id.edtMailCode, await server.WaitForLog($"code for {Regex.Escape(mail.ToLower())}: (\\d+)"));
            AppStart.Click(Resource.Id.btnMailAction);
            Assert.True(AppStart.Until(() => AppStart.Find(Resource.Id.inputMailCode).Visibility == ViewStates.Gone));
            AppStart.Type(Resource.Id.edtMailName, name);
            AppStart.Click(Resource.Id.btnMailAction);
        }

        // The main screen of a new install, signed in anonymously and connected.
        private async Task<MainActivity> SignedIn(string name)
        {
            AppStart.NewInstall();
            AppStart.Launch();
            AppStart.SignInAnonymously(name);
            var main = Host.WaitFor<MainActivity>();
            Assert.NotNull(main);
            await server.WaitForLog($"hello \\S+ users [^\\n]*({Globals.User.Id})");
            return main;
        }

        // The drawer's settings, a section of them, and in it the preference that starts the action.
        private static void OpenFromSettings(string section, string action = null)
        {
            AppStart.Click(Resource.Id.ctSettings);
            var settings = Host.WaitFor<SettingsActivity>();
            Host.Post(() => Shown(settings).First(p => p.Fragment == section).PerformClick());
            Assert.True(AppStart.Until(() => Shown(settings).Any(p => p.Fragment == null)));
            if (action != null)
                Host.Post(() => Shown(settings).First(p => p.Intent?.Action == action).PerformClick());
        }

        // The preferences of the settings fragment shown.
        private static IEnumerable<Preference> Shown(SettingsActivity settings)
        {
            var screen = settings.SupportFragmentManager.Fragments.OfType<PreferenceFragmentCompat>().LastOrDefault()?.PreferenceScreen;
            for (int i = 0; i < (screen?.PreferenceCount ?? 0); i++)
                yield return screen.GetPreference(i);
        }

        // A press on a row of the list: a tap, or held for a long press.
        private static void Press(RecyclerView list, int position, bool hold)
        {
            float y = position * RecyclerView.RowHeight + 1;
            Host.Post(() =>
            {
                list.DispatchTouchEvent(MotionEvent.Obtain(0, 0, MotionEventActions.Down, 1, y, 0));
                list.DispatchTouchEvent(MotionEvent.Obtain(0, hold ? 1000 : 10, MotionEventActions.Up, 1, y, 0));
            });
        }

        [Fact]
        public async Task MailSignInWithTheCodeFromTheServerOpensTheMainScreen()
        {
            AppStart.NewInstall();
            AppStart.Launch();
            await SignInByMail("Bea@Example.org", "Bea", wrongCode: "000000x");

            Assert.NotNull(Host.WaitFor<MainActivity>());
            Assert.Equal(("Bea", "bea@example.org"), (Globals.User.Name, Globals.User.AccountName));
            Assert.Equal("Bea", AccountsDb.GetAccountProfile(Globals.User.Id).Name);
            await server.WaitForLog($"hello \\S+ users [^\\n]*({Globals.User.Id})");
            Assert.Empty(Host.Errors);
        }

        // The logo's long press asks for the demo password; DataManager.SwitchDemoDatabase decides.
        [Fact]
        public void DemoPasswordOnTheLogosLongPressWritesTheDemoDatabase()
        {
            string demo = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "348deidufake");
            AppStart.NewInstall();
            AppStart.Launch();
            string Answer(string password)
            {
                int shown = UserDialogs.Shown.Count;
                Host.Post(() => AppStart.Find(Resource.Id.imgLogo).PerformLongClick());
                Assert.True(AppStart.Until(() => UserDialogs.Shown.Skip(shown).OfType<PromptConfig>().Any()));
                Host.Post(() => UserDialogs.Shown.Skip(shown).OfType<PromptConfig>().First().OnAction(new PromptResult(true, password)));
                Assert.True(AppStart.Until(() => UserDialogs.Shown.Skip(shown).OfType<AlertConfig>().Any()));
                return UserDialogs.Shown.Skip(shown).OfType<AlertConfig>().First().Message;
            }
            try
            {
                Assert.StartsWith(GlobalResources.ShowDemoModeOff, Answer("not the password"));
                Assert.False(File.Exists(demo));

                Assert.StartsWith(GlobalResources.ShowDemoModeOn, Answer("DEMO_PASSWORD_PLACEHOLDER"));
                Assert.True(File.Exists(demo));
                Assert.Empty(Host.Errors);
            }
            finally
            {
                File.Delete(demo);
            }
        }

        // The drawer's add-account opens the launcher in add-account mode; the drawer then switches and the accounts screen deletes.
        [Fact]
        public async Task AccountAddedFromTheDrawerIsSwitchedAndDeleted()
        {
            var main = await SignedIn("Ann");
            string ann = Globals.User.Id;
            AppStart.Click(Resource.Id.imgAdd);
            Assert.NotNull(Host.WaitFor<AuthActivity>());
            await SignInByMail("Cid@example.org", "Cid");
            Assert.Same(main, Host.WaitFor<MainActivity>());
            Assert.True(AppStart.Until(() => Text(Resource.Id.lblName) == "Cid (Mail)"));
            Assert.NotEqual(ann, Globals.User.Id);

            AppStart.Click(Resource.Id.imgProfileOne);
            Assert.True(AppStart.Until(() => Text(Resource.Id.lblName) == "Ann (Anonymous)"));
            Assert.Equal(ann, Globals.User.Id);
            Assert.Equal(ann, SettingsDb.GetGlobalStringValue(SettingsDb.CURRENTACCOUNT));

            AppStart.Click(Resource.Id.imgEdit);
            var accounts = Host.WaitFor<AccountActivity>();
            int cid = accounts.Adapter is AccountAdapter a ? a.Accounts.FindIndex(u => u.Id != ann) : -1;
            Press(accounts.List, cid, hold: true);
            Assert.True(AppStart.Until(() => accounts.ActionMode != null));
            int shown = UserDialogs.Shown.Count;
            Host.Post(() => accounts.OnActionItemClicked(accounts.ActionMode, accounts.ActionMode.Menu.FindItem(Resource.Id.action_delete)));
            Assert.True(AppStart.Until(() => UserDialogs.Shown.Skip(shown).OfType<ConfirmConfig>().Any()));
            Host.Post(() => UserDialogs.Shown.Skip(shown).OfType<ConfirmConfig>().First().OnAction(true));
            Assert.True(AppStart.Until(() => accounts.Adapter.ItemCount == 1));
            Host.Post(() => accounts.OnBackPressedDispatcher.OnBackPressed());

            Assert.Same(main, Host.WaitFor<MainActivity>());
            Assert.True(AppStart.Until(() => AppStart.Find(Resource.Id.imgProfileOne).Visibility == ViewStates.Gone));
            Assert.Equal(ann, Assert.Single(await AccountsDb.GetAccounts()).Id);
            Assert.Empty(Host.Errors);
        }
    }
}
