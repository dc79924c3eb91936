using Torrobex.Auth;
using Torrobex.Communication;
using Torrobex.Data;
using Torrobex.Logs;
using Torrobex.Resources.Strings;
using Torrobex.Shared;
using System;
using System.Drawing;
using System.IO;

namespace Torrobex.UI
{
    using Com.Lilarcor.Cheeseknife;
    using Android.App;
    using Android.OS;
    using Android.Widget;
    using Android.Webkit;
    using Android.Views;
    using AndroidX.Core.Content;
    using Android.Content.PM;
    using Torrobex.Common;

    /// <summary>
    /// Exported = false means other apps cannot start this activity directly, and the screen is
    /// locked to portrait.
    /// </summary>
    [Activity(Label = "@string/my_name", MainLauncher = false, Exported = false, ScreenOrientation = ScreenOrientation.Portrait)]
    [IntentFilter(new[] { "a.n" }, Categories = new[] { Android.Content.Intent.CategoryDefault })]
    internal class AboutActivity : BaseActivity
    {
        // These fields are filled by Cheeseknife.Inject in OnCreate from the ids in their
        // attributes, so they are null until that call has run.
        [InjectView(Resource.Id.TestView)]
        private readonly WebView TestView;

        [InjectView(Resource.Id.imgLogo)]
        private readonly ImageView imgLogo;

        [InjectView(Resource.Id.lblToken)]
        private readonly TextView lblToken;

        [InjectView(Resource.Id.lblVersion)]
        private readonly TextView lblVersion;

        [InjectView(Resource.Id.lblAccounts)]
        private readonly TextView lblAccounts;

        [InjectView(Resource.Id.lblConnected)]
        private readonly TextView lblConnected;

        [InjectView(Resource.Id.lblCopyright)]
        private readonly TextView lblCopyright;

        [InjectView(Resource.Id.edtShowLicense)]
        private readonly TextView edtShowLicense;

        [InjectView(Resource.Id.LicenseLayout)]
        private readonly ScrollView LicenseLayout;

        [InjectView(Resource.Id.SplashLayout)]
        private readonly LinearLayout SplashLayout;

        [InjectView(Resource.Id.edtLicensesAndLogs)]
        private readonly TextView edtLicensesAndLogs;

        private void ShowLicenseClick(object sender, EventArgs e)
        {
            SplashLayout.Visibility = ViewStates.Gone;
            LicenseLayout.Visibility = ViewStates.Visible;
            string licenses = string.Empty;
            // The whole raw resource is read as text; the using blocks close the reader and the
            // stream even if reading throws.
            using (Stream stream = Resources.OpenRawResource(Resource.Raw.licenses))
            {
                using (StreamReader reader = new StreamReader(stream))
                {
                    licenses = reader.ReadToEnd();
                }
            }

            edtLicensesAndLogs.Text = licenses;
        }

        // Marks all posts and messages as read only after the user confirms, then refreshes the
        // badge so its count matches. The handler is attached before the prompt is shown.
        private void LogoLongClick(object sender, View.LongClickEventArgs e)
        {
            MessagesHelper messageHelper = new MessagesHelper();
            messageHelper.OnYes += () =>
            {
                PostsDb.SetAllAsReaded();
                MessagesDb.SetAllAsReaded();
                Globals.Notify.UpdateBadge();
            };
            messageHelper.AskMarkAllAsReaded();    
        }

        // If no log file exists, the panel still opens and keeps whatever text the view held
        // before.
        private void CopyrightLongClick(object sender, View.LongClickEventArgs e)
        {
            SplashLayout.Visibility = ViewStates.Gone;
            LicenseLayout.Visibility = ViewStates.Visible;
            string file = LogHelper.LogFilename;
            if (File.Exists(file))
            {
                edtLicensesAndLogs.Text = File.ReadAllText(file);
            }
        }

        // The log file is deleted only from the confirmation handler.
        private void VersionLongClick(object sender, View.LongClickEventArgs e)
        {
            MessagesHelper messageHelper = new MessagesHelper();
            messageHelper.OnYes += () =>
            {
                string file = LogHelper.LogFilename;
                if (File.Exists(file))
                    File.Delete(file);
            };
            messageHelper.AskDeleteLogs();
        }

        // This is async void, so OnCreate does not wait for it. The labels and handlers are set
        // only after any token fetch has finished.
        internal async void SetValues()
        {
            if (!Globals.MessageIds.Ready) 
                await DataManager.Instance.GetCloudMessageToken();

            imgLogo.LongClick += LogoLongClick;

            edtShowLicense.Click += ShowLicenseClick;
            edtShowLicense.Text = GlobalResources.Licenses;
            lblCopyright.LongClick += CopyrightLongClick;
            lblCopyright.Text = string.Format("© 2017-{0} Example Software B.V.", DateTime.Now.Year);
            lblVersion.Text = GlobalResources.Version + " " + PlatformHelper.Version;
            lblVersion.LongClick += VersionLongClick;

            // Ready is read again after the await, so a token fetched just above shows as Yes.
            lblToken.Text = "Token: " + (Globals.MessageIds.Ready ? GlobalResources.Yes : GlobalResources.No);
            // Builds a line made of the connected label, Yes or No for whether signaling has
            // started, then the network manager state and the platform network access value.
            lblConnected.Text = string.Format("{0}: {1}, {2}, {3}",
                GlobalResources.Connected,
                Globals.Client.SignalingStarted ? GlobalResources.Yes : GlobalResources.No,
                NetworkManager.ConnectState, Xamarin.Essentials.Connectivity.NetworkAccess);
            lblAccounts.Text = string.Format("{0}: {1}", GlobalResources.UsersOnline, Globals.UsersOnline.Count);
        }

        // SetTheme must run before base.OnCreate and SetContentView so the style applies to the
        // inflated views. Dark and Black pick their own styles; any other value uses the default
        // no-action-bar style.
        protected override void OnCreate(Bundle savedInstanceState)
        {
            ThemeHelper themeHelper = new ThemeHelper();
            SetTheme(ThemeHelper.BackTheme == ThemeHelper.BackColors.Dark ? Resource.Style.AppTheme_NoActionBar_Dark :
                ThemeHelper.BackTheme == ThemeHelper.BackColors.Black ? Resource.Style.AppTheme_NoActionBar_Black :
                Resource.Style.AppTheme_NoActionBar);
            themeHelper.SetTaskDescription(this, false);
            themeHelper.SetUnThemedStatusNavBarColor(this, true);

            base.OnCreate(savedInstanceState, false, true);

            SetContentView(Resource.Layout.about_layout_activity);
            // Injection needs the inflated layout, so it comes after SetContentView and before
            // SetValues, which uses the fields.
            Cheeseknife.Inject(this);
            // Starts signaling if it is not running. SetValues reads SignalingStarted soon after,
            // so the label can still show No while the connection is being made.
            if (!Globals.Client.SignalingStarted) Globals.Client.Connect(string.Empty);
            SetValues();
            // Theme color resources are turned into CSS rgb() strings; for example, pure white
            // becomes rgb(255, 255, 255).
            Android.Graphics.Color color1 = new Android.Graphics.Color(ContextCompat.GetColor(this, AndroidHelper.ThemeTextColor(this)));
            string colorStr = string.Format("rgb({0}, {1}, {2})", color1.R, color1.G, color1.B);
            Android.Graphics.Color color2 = new Android.Graphics.Color(ContextCompat.GetColor(this, AndroidHelper.ThemeBackgroundColor(this)));
            string colorBack = string.Format("rgb({0}, {1}, {2})", color2.R, color2.G, color2.B);
            WebViewHelper.ConfigureWebView(TestView, new WebViewClient());
            // The template's placeholders receive the CSS colors, so the page text and background
            // follow the theme.
            string html = ResourceLoader.Test.Replace("%BACKCOLOR%", colorBack).Replace("%COLOR%", colorStr);
            WebViewHelper.LoadDatas(TestView, html, false);
        }
    }
}
