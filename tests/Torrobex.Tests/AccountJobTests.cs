using System;
using System.IO;
using System.Linq;
using System.Text.RegularExpressions;
using System.Threading.Tasks;
using Acr.UserDialogs;
using Android.App;
using Android.Views;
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
            Assert.True(AppStart.Until(() => Text(Resource.Id.lblMailState) == string.Format(ProfilesResources.EMailCodeSent, mail.ToLower())));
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
    }
}
