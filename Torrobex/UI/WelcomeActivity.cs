/*
 * Shows the welcome screen by placing a WelcomeFragment into the Main layout's fragmentContainer,
 * using a splash style chosen from the current background theme. The back action is blocked in two
 * ways: an enabled OnBackPressedCallback with an empty handler, and OnKeyUp returning false for
 * the back key.
 */
using Android.App;
using Android.Content.PM;
using Android.OS;
using Android.Runtime;
using Android.Views;
using Android.Widget;
using AndroidX.Activity;
using AndroidX.AppCompat.Widget;
using AndroidX.Lifecycle;
using AndroidX.RecyclerView.Widget;
using Torrobex.Auth;
using Torrobex.Common;
using Torrobex.Communication;
using Com.Lilarcor.Cheeseknife;
using Plugin.Fingerprint;
using Xamarin.Essentials;

namespace Torrobex.UI
{
    [Register("b.w")]
    [IntentFilter(new[] { "b.w" }, Categories = new[] { "android.intent.category.DEFAULT" })]
    [Activity(Label = "@string/my_name", ScreenOrientation = ScreenOrientation.Portrait, Exported = false, NoHistory = true)]
    internal class WelcomeActivity : BaseActivity
    {
        protected override void OnCreate(Bundle savedInstanceState)
        {
            // The Dark and Black back themes map to their own splash styles; any other value gets
            // the white one.
            SetTheme(ThemeHelper.BackTheme == ThemeHelper.BackColors.Dark ? Resource.Style.SplashThemeDark : (ThemeHelper.BackTheme == ThemeHelper.BackColors.Black) ? Resource.Style.SplashThemeBlack : Resource.Style.SplashThemeWhite);

            // Passes canSetTheme: false, since the theme was already chosen above.
            base.OnCreate(savedInstanceState, canSetTheme: false);

            OnBackPressedDispatcher.AddCallback(this, new BackPressed());

            SetContentView(Resource.Layout.Main);
            // Uses Replace, so any fragment already in the container is swapped out rather than
            // stacked.
            FragmentManager.BeginTransaction().Replace(Resource.Id.fragmentContainer, new WelcomeFragment(this)).Commit();
        }

        public override bool OnKeyUp(Keycode keyCode, KeyEvent e)
        {
            // Returns false without calling the base implementation for the back key.
            if (keyCode == Keycode.Back)
                return false;

            return base.OnKeyUp(keyCode, e);
        }

        private class BackPressed : OnBackPressedCallback
        {
            /// <summary>
            /// Registered as enabled, so this callback receives back presses and its empty handler
            /// does nothing with them.
            /// </summary>
            public BackPressed() : base(true) { }

            public override void HandleOnBackPressed() { }
        }
    }
}
