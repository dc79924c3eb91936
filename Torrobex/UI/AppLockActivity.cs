/*
 * Shows a lock screen that runs AuthUIHandler.CheckSecurity when it opens and again on each tap of
 * the try-again label. The prompt container is hidden while a check runs and reappears only if it
 * fails. Success sets Result.Ok and closes the activity.
 */
using System;
using Android.App;
using Android.Content;
using Android.Content.PM;
using Android.OS;
using Android.Views;
using Android.Widget;
using Torrobex.Auth;
using Torrobex.Resources.Strings;
using Torrobex.UI;
using Com.Lilarcor.Cheeseknife;

namespace Torrobex.UI
{
    [Activity(Label = "@string/my_name", ScreenOrientation = ScreenOrientation.Portrait)]
    class AppLockActivity : BaseActivity
    {
        [InjectView(Resource.Id.lblLockApp)]
        private readonly TextView lblLockApp;
        [InjectView(Resource.Id.lblTryAgain)]
        private readonly TextView lblTryAgain;
        [InjectView(Resource.Id.lblLockFailed)]
        private readonly TextView lblLockFailed;
        [InjectView(Resource.Id.lockContainer)]
        private readonly LinearLayout lockContainer;

        private async void CheckLock()
        {
            SetVisibleState(ViewStates.Gone, lockContainer);
            var result = await AuthUIHandler.CheckSecurity(this);
            if(!result)
            {
                SetVisibleState(ViewStates.Visible, lockContainer);
            }
            else
            {
                SetResult(Result.Ok);
                Finish();
            }
        }

        private void ConfigureAppLock()
        {
            lblLockApp.Text = PreferencesResources.AppLock;
            lblTryAgain.Text = GlobalResources.TryAgain + "...";
            lblLockFailed.Text = PreferencesResources.AppLockFailed;
            // The handler is attached once, from OnCreate, so each tap starts exactly one new
            // check.
            lblTryAgain.Click += TryAgainClick;
        }
        private void TryAgainClick(object sender, EventArgs e)
        {
            CheckLock();
        }

        protected override void OnCreate(Bundle savedInstanceState)
        {
            // The flag is added before base.OnCreate, letting the window extend past the screen's
            // normal layout limits.
            Window.AddFlags(WindowManagerFlags.LayoutNoLimits);
            base.OnCreate(savedInstanceState, false, false);

            SetTheme(Resource.Style.Base_Theme_AppCompat_Light_DarkActionBar);

            SetContentView(Resource.Layout.applock);

            // Must run before ConfigureAppLock, which dereferences the injected views and would
            // otherwise find them unset.
            Cheeseknife.Inject(this);

            ConfigureAppLock();
            CheckLock();
        }
    }
}
