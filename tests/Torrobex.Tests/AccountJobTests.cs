using System;
using System.IO;
using System.Collections.Generic;
using System.Linq;
using System.Text.RegularExpressions;
using System.Threading.Tasks;
using Acr.UserDialogs;
using Microsoft.AspNetCore.SignalR.Client;
using Newtonsoft.Json;
using Plugin.Fingerprint;
using Android.App;
using Android.Views;
using AndroidX.AppCompat.Widget;
using AndroidX.Preference;
using AndroidX.ViewPager.Widget;
using AndroidX.RecyclerView.Widget;
using Android.Widget;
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
    /// The account jobs from the app's start: sign-in by mail, app lock, accounts, demo mode, search,
    /// desktops, feedback, about and the update check.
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

        // The dialog of the screen's dialog fragment of type T, once shown.
        private static Dialog Dialog<T>(AndroidX.Fragment.App.FragmentActivity activity) where T : AndroidX.Fragment.App.DialogFragment
            => activity.SupportFragmentManager.Fragments.OfType<T>().SingleOrDefault()?.Dialog;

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
        // A tap on the drawer's recent invites, which says that there are none.
        private static void NoInvitesSaid()
        {
            int shown = UserDialogs.Shown.Count;
            AppStart.Click(Resource.Id.ctRecentInvites);
            Assert.True(AppStart.Until(() => UserDialogs.Shown.Skip(shown).OfType<ToastConfig>().Any(t => t.Message == GlobalResources.NoInvites)));
            Assert.IsType<MainActivity>(Host.Top);
        }

        [Fact]
        public async Task AccountAddedFromTheDrawerIsSwitchedAndDeleted()
        {
            var main = await SignedIn("Ann");
            string ann = Globals.User.Id;
            // No invites yet: the drawer shows no badge, and a tap on recent invites says there are none.
            Assert.Equal(ViewStates.Gone, AppStart.Find(Resource.Id.lblRecentInvitesBadge).Visibility);
            NoInvitesSaid();
            AppStart.Click(Resource.Id.imgAdd);
            Assert.NotNull(Host.WaitFor<AuthActivity>());
            await SignInByMail("Cid@example.org", "Cid");
            Assert.Same(main, Host.WaitFor<MainActivity>());
            Assert.True(AppStart.Until(() => Text(Resource.Id.lblName) == "Cid (Mail)"));
            Assert.NotEqual(ann, Globals.User.Id);
            // Hal and Ivo, each on a phone of his, ask the added account for friendship: the running app gets it (the drawer's invites badge).
            string added = Globals.User.Id;
            foreach (var (id, name) in new[] { ("hal", "Hal"), ("ivo", "Ivo") })
            {
                var phone = new HubConnectionBuilder().WithUrl(Environment.GetEnvironmentVariable("TORROBEX_SIGNAL_URL")).Build();
                await phone.StartAsync();
                await phone.InvokeAsync("ReceiveMessage", JsonConvert.SerializeObject(new { Type = "Hello", Parameters = new { Ids = new[] { new { Id = id, Name = name } } } }));
                await phone.InvokeAsync("ReceiveMessage", JsonConvert.SerializeObject(new { Type = "SaveInvite", Parameters = new { FromUser = new { Id = id, Name = name, Picture = "-", TimeTicks = DateTime.UtcNow.Ticks, InviteType = 1 }, ToUserIds = new[] { added } } }));
                await phone.DisposeAsync();
            }
            Assert.True(await AppStart.Until(async () => (await new InvitesHelper(null).GetInvitesToHandle(added)).NewInvites.Count == 2));
            Assert.True(AppStart.Until(() => Text(Resource.Id.lblRecentInvitesBadge) == "1" && AppStart.Find(Resource.Id.lblRecentInvitesBadge).Visibility == ViewStates.Visible));

            // Both are denied on the invites screen, which then closes: the badge goes, and a tap says there are none.
            AppStart.Click(Resource.Id.ctRecentInvites);
            var invites = Host.WaitFor<InvitesActivity>();
            Assert.NotNull(invites);
            RecyclerView rows = null;
            Assert.True(AppStart.Until(() => (rows = invites.FindViewById<RecyclerView>(Resource.Id.messages_list))?.ChildCount == 2));
            Host.Post(() => { rows.GetChildAt(0).PerformClick(); rows.GetChildAt(1).PerformClick(); });
            AppStart.Click(Resource.Id.btnDelete);
            Assert.Same(main, Host.WaitFor<MainActivity>());
            Assert.True(AppStart.Until(() => AppStart.Find(Resource.Id.lblRecentInvitesBadge).Visibility == ViewStates.Gone));
            NoInvitesSaid();

            AppStart.Click(Resource.Id.imgProfileOne);
            Assert.True(AppStart.Until(() => Text(Resource.Id.lblName) == "Ann (Anonymous)"));
            Assert.Equal(ann, Globals.User.Id);
            Assert.Equal(ann, SettingsDb.GetGlobalStringValue(SettingsDb.CURRENTACCOUNT));

            AppStart.Click(Resource.Id.imgEdit);
            var accounts = Host.WaitFor<AccountActivity>();
            int cid = accounts.Adapter is AccountAdapter a ? a.Accounts.FindIndex(u => u.Id != ann) : -1;
            AppStart.Press(accounts.List, cid, hold: true);
            Assert.True(AppStart.Until(() => accounts.ActionMode != null));
            int shown = UserDialogs.Shown.Count;
            Host.Post(() => accounts.ActionMode.Menu.PerformIdentifierAction(Resource.Id.action_delete, MenuPerformFlags.None));
            Assert.True(AppStart.Until(() => UserDialogs.Shown.Skip(shown).OfType<ConfirmConfig>().Any()));
            Host.Post(() => UserDialogs.Shown.Skip(shown).OfType<ConfirmConfig>().First().OnAction(true));
            Assert.True(AppStart.Until(() => accounts.Adapter.ItemCount == 1));
            Host.Post(() => accounts.OnBackPressedDispatcher.OnBackPressed());

            Assert.Same(main, Host.WaitFor<MainActivity>());
            Assert.True(AppStart.Until(() => AppStart.Find(Resource.Id.imgProfileOne).Visibility == ViewStates.Gone));
            Assert.Equal(ann, Assert.Single(await AccountsDb.GetAccounts()).Id);
            Assert.Empty(Host.Errors);
        }

        // Accounts stored by another device (its id in their rows, as a database brought over from an old phone): the
        // launcher asks to refresh them; each is verified again, the mail account by a new code, the anonymous one by its password.
        [Fact]
        public async Task AccountsOfAnotherDeviceAreVerifiedAgainAndTheMainScreenOpens()
        {
            await SignedIn("Ann");
            AppStart.Click(Resource.Id.imgAdd);
            Assert.NotNull(Host.WaitFor<AuthActivity>());
            await SignInByMail("Rea@example.org", "Rea");
            Assert.True(AppStart.Until(() => Globals.User?.Name == "Rea" && Host.Top is MainActivity));
            Host.Stop();
            Globals.Client.StopSignalingAsTask().Wait();
            Assert.True(AppStart.Until(() => !Globals.Client.SignalingStarted));
            DataManager.Instance.Connection.Execute("UPDATE ACCOUNTS SET SECRET = ?", "another device");

            int shown = UserDialogs.Shown.Count;
            AppStart.Launch();
            ConfirmConfig ask = null;
            Assert.True(AppStart.Until(() => (ask = UserDialogs.Shown.Skip(shown).OfType<ConfirmConfig>().FirstOrDefault()) != null));
            Assert.Equal(GlobalResources.DeviceChanged, ask.Message);
            Host.Post(() => ask.OnAction(true));
            // The stored accounts in their order: Ann's password, then Rea's new code.
            Assert.True(AppStart.Until(() => UserDialogs.Shown.Skip(shown).OfType<AlertConfig>().Any(a => a.Message == string.Format(GlobalResources.AuthThisUser, "Ann (Anonymous)"))));
            Assert.True(AppStart.Shows(Resource.Id.inputPassword));
            AppStart.Type(Resource.Id.edtPassword, "a secret of mine");
            AppStart.Click(Resource.Id.btnAnonAction);
            Assert.True(AppStart.Until(() => UserDialogs.Shown.Skip(shown).OfType<AlertConfig>().Any(a => a.Message == string.Format(GlobalResources.AuthThisUser, "Rea (Mail)"))));
            Assert.True(AppStart.Until(() => Text(Resource.Id.lblMailState) == string.Format(ProfilesResources.EMailCodeSent, "rea@example.org")));
            AppStart.Type(Resource.Id.edtMailCode, await server.WaitForLog("code for rea@example.org: \\d+[\\s\\S]*code for rea@example.org: (\\d+)"));
            AppStart.Click(Resource.Id.btnMailAction);

            Assert.NotNull(Host.WaitFor<MainActivity>());
            Assert.True(AppStart.Until(() => Globals.Client.SignalingStarted && Globals.UsersOnline.Count == 2));
            Assert.Equal("Rea", Globals.User.Name);
            Assert.Empty(DataManager.Instance.Connection.QueryScalars<string>("SELECT ID FROM ACCOUNTS WHERE SECRET <> ?", Globals.DeviceId));
            Assert.Empty(Host.Errors);
        }

        // Switched on in the security settings, the lock asks for the fingerprint at the next start.
        [Fact]
        public async Task AppLockAsksForTheFingerprintAtTheNextStartAndTryAgainOpens()
        {
            await SignedIn("Lia");
            string lia = Globals.User.Id;
            var settings = AppStart.Settings("SecurityFragment");
            AppStart.Tap(settings, p => p.Key == SettingsDb.LOCKAPP);
            Assert.True(AppStart.Until(() => AppStart.Shown(settings).OfType<SwitchPreference>().Single().Checked));
            Assert.True(await SettingsDb.GetGlobalBoolValueAsync(SettingsDb.LOCKAPP, false));

            Host.Stop();
            CrossFingerprint.Accepts = false;
            try
            {
                AppStart.Launch();
                Assert.True(AppStart.Shows(Resource.Id.lockContainer));
                Assert.Equal(GlobalResources.TryAgain + "...", Text(Resource.Id.lblTryAgain));
                CrossFingerprint.Accepts = true;
                AppStart.Click(Resource.Id.lblTryAgain);
                Assert.NotNull(Host.WaitFor<MainActivity>());
                // The opened main screen connects (and the next test's new install finds the connection up, to stop it).
                Assert.True(AppStart.Until(() => Globals.Client.SignalingStarted && Globals.UsersOnline.ContainsKey(lia)));
            }
            finally
            {
                CrossFingerprint.Accepts = true;
            }
            Assert.Empty(Host.Errors);
        }

        [Fact]
        public async Task FeedbackFromTheHelpSettingsReachesTheServer()
        {
            await SignedIn("Gus");
            var settings = AppStart.Settings("HelpFragment");
            AppStart.Tap(settings, p => p.Intent?.Action == "c.c");
            Assert.NotNull(Host.WaitFor<FeedbackActivity>());
            AppStart.Type(Resource.Id.edtEmail, "gus");
            AppStart.Click(Resource.Id.btnSend);
            Assert.True(AppStart.Until(() => Text(Resource.Id.lblMessage) == ProfilesResources.InvalidMail));

            AppStart.Type(Resource.Id.edtEmail, "gus@example.org");
            AppStart.Type(Resource.Id.edtFeedback, "The app <b>works</b>.");
            AppStart.Click(Resource.Id.btnSend);

            Assert.Equal("The app works.", (await server.WaitForLog("feedback from gus@example.org \\(.*\\): (.*)")).TrimEnd());
            Assert.Same(settings, Host.WaitFor<SettingsActivity>());
            Assert.Empty(Host.Errors);
        }

        [Fact]
        public async Task AboutFromTheHelpSettingsShowsTheVersionAndTheConnection()
        {
            await SignedIn("Ida");
            AppStart.Tap(AppStart.Settings("HelpFragment"), p => p.Intent?.Action == "a.n");
            Assert.NotNull(Host.WaitFor<AboutActivity>());

            Assert.True(AppStart.Until(() => Text(Resource.Id.lblAccounts) == $"{GlobalResources.UsersOnline}: 1"));
            Assert.Equal($"{GlobalResources.Version} {PlatformHelper.Version}", Text(Resource.Id.lblVersion));
            Assert.StartsWith($"{GlobalResources.Connected}: {GlobalResources.Yes}", Text(Resource.Id.lblConnected));
            AppStart.Click(Resource.Id.edtShowLicense);
            Assert.True(AppStart.Shows(Resource.Id.LicenseLayout));
            // Back leaves it for the settings.
            Host.Post(() => Host.Top.OnBackPressed());
            Assert.NotNull(Host.WaitFor<SettingsActivity>());
            Assert.Empty(Host.Errors);
        }

        [Fact]
        public async Task UpdateCheckOfEachStartAndOfTheHelpSettingsRecordsItsTimeAndReportsNoUpdate()
        {
            long before = DateTime.UtcNow.Ticks;
            int shown = UserDialogs.Shown.Count;
            await SignedIn("Ned");

            // Each screen's start checks once a day, silently.
            Assert.InRange(await SettingsDb.GetGlobalLongValueAsync(SettingsDb.LASTUPDATECHECK), before, DateTime.UtcNow.Ticks);
            Assert.DoesNotContain(UserDialogs.Shown.Skip(shown).OfType<AlertConfig>(), a => a.Message == GlobalResources.NoUpdateAvailable);

            // Asked by hand: Help's update row.
            AppStart.Tap(AppStart.Settings("HelpFragment"), p => p.Key == "CHECKUPDATE");
            Assert.True(AppStart.Until(() => UserDialogs.Shown.Skip(shown).OfType<AlertConfig>().Any(a => a.Message == GlobalResources.NoUpdateAvailable)));
            Assert.Empty(Host.Errors);
        }

        // An anonymous user's desktops screen (Security settings) asks the server for a pairing code with a password.
        [Fact]
        public async Task DesktopPairingFromTheSecuritySettingsShowsTheServersCode()
        {
            await SignedIn("Dan");
            AppStart.Tap(AppStart.Settings("SecurityFragment"), p => p.Intent?.Action == "c.a");
            var desktops = Host.WaitFor<DesktopActivity>();
            int shown = UserDialogs.Shown.Count;
            AppStart.Menu(Resource.Id.action_add);
            Assert.True(AppStart.Until(() => Dialog<PasswordFragment>(desktops)?.FindViewById<View>(Resource.Id.btnConnect) != null));
            Host.Post(() => Dialog<PasswordFragment>(desktops).FindViewById<TextView>(Resource.Id.edtPassword).Text = "desk secret");
            Host.Post(() => Dialog<PasswordFragment>(desktops).FindViewById<View>(Resource.Id.btnConnect).PerformClick());

            string code = await server.WaitForLog($"desktop code for {Globals.User.Id}: (\\d+)");
            Assert.True(AppStart.Until(() => UserDialogs.Shown.Skip(shown).OfType<AlertConfig>().Any(a => a.Message == string.Format(GlobalResources.TheCodeIs, code))));
            Assert.Contains($"Code: {code},", desktops.List.GetChildAt(0).FindViewById<TextView>(Resource.Id.timestamp).Text);
            Assert.Empty(Host.Errors);
        }

        // The friends tab's search finds another user by name; the profile shown asks for friendship.
        [Fact]
        public async Task UserFoundBySearchGetsAFriendRequest()
        {
            // Finn, who signed in on another phone: known to the server.
            await SignedIn("Finn");
            string finn = Globals.User.Id;
            var main = await SignedIn("Dora");

            // The friends tab, then its search item in the main screen's menu.
            Host.Post(() => main.FindViewById<ViewPager>(Resource.Id.viewPager).CurrentItem = 1);
            AppStart.Menu(Resource.Id.action_search);
            var search = Host.WaitFor<SearchActivity>();
            var query = (SearchView)search.OptionsMenu.FindItem(Resource.Id.action_search).ActionView;
            int shown = UserDialogs.Shown.Count;
            Host.Post(() => query.SetQuery("fi", true));
            Assert.True(AppStart.Until(() => UserDialogs.Shown.Skip(shown).OfType<ToastConfig>().Any()));
            Host.Post(() => query.SetQuery("FINN", true));
            var users = search.FindViewById<RecyclerView>(Resource.Id.lstUsers);
            Assert.True(AppStart.Until(() => users.ChildCount == 1));
            Assert.Equal("Finn", users.GetChildAt(0).FindViewById<TextView>(Resource.Id.lblName).Text);

            Host.Post(() => users.GetChildAt(0).PerformClick());
            Assert.True(AppStart.Until(() => Dialog<ProfileFragment>(search)?.FindViewById<View>(Resource.Id.cmdProfileInvite) != null));
            Host.Post(() => Dialog<ProfileFragment>(search).FindViewById<View>(Resource.Id.cmdProfileInvite).PerformClick());

            Assert.True(AppStart.Until(() => UserDialogs.Shown.Skip(shown).OfType<AlertConfig>().Any(d => d.Message == ProfilesResources.InviteSended)));
            Assert.True(await FriendsDb.IsFriend(Globals.User.Id, finn, false));
            Assert.Empty(Host.Errors);
        }
    }
}
