using Android.App;
using Android.Content;
using Android.OS;
using Android.Views;
using Android.Widget;
using AndroidX.Activity;
using AndroidX.AppCompat.Widget;
using AndroidX.Lifecycle;
using Torrobex.Common;
using Torrobex.Resources.Strings;
using Torrobex.Shared;
using Com.Lilarcor.Cheeseknife;

namespace Torrobex.UI
{
    /// <summary>
    /// Kept out of recents so that a finished call popup cannot be reopened from there.
    /// </summary>
    [Activity(Label = "@string/my_name", Theme = "@style/PopupTheme", ExcludeFromRecents = true)]
    internal class CallPopup : CallBaseActivity
    {
        [InjectView(Resource.Id.PopupLayout)]
        private readonly LinearLayout PopupLayout;
        [InjectView(Resource.Id.lblIncoming)]
        private readonly TextView lblIncoming;
        [InjectView(Resource.Id.btnGetCall)]
        private readonly AppCompatButton btnGetCall;
        [InjectView(Resource.Id.btnReject)]
        private readonly AppCompatButton btnReject;

        protected override void OnCreate(Bundle savedInstanceState)
        {
            // The Modern theme uses the light popup even when the background is dark.
            SetTheme(ThemeHelper.IsDarkBack && ThemeHelper.BackTheme != ThemeHelper.BackColors.Modern ? Resource.Style.PopupTheme_Dark : Resource.Style.PopupTheme_Light);
            base.OnCreate(savedInstanceState, Resource.Layout.SimplePopupActivity, 0, string.Empty, true, false, true);
            // Injection must come before any use of the view fields below.
            Cheeseknife.Inject(this);
            // Swallows the back press so the popup can only be left by answering, rejecting or the
            // timeout.
            OnBackPressedDispatcher.AddCallback(this, new BackPressed());
            Window.SetGravity(GravityFlags.Top);
            // Init reads the enableVideo extra, which the label and icons below depend on, so it
            // must run first.
            Init();
            lblIncoming.Text = string.Format(enableVideo ? GlobalResources.IncomingVideocall : GlobalResources.IncomingAudiocall, user.Name);
            SetProfile();
            btnGetCall.Text = GlobalResources.Answer;
            btnReject.Text = GlobalResources.PopupReject;
            btnReject.Click += RejectCall;
            btnReject.SetBackgroundResource(ThemeHelper.BackTheme == ThemeHelper.BackColors.Dark ? Resource.Color.DarkButtonBack : ThemeHelper.BackTheme == ThemeHelper.BackColors.Black ? Android.Resource.Color.Black : Android.Resource.Color.White);
            btnGetCall.Click += GetCall;
            btnGetCall.SetBackgroundResource(ThemeHelper.BackTheme == ThemeHelper.BackColors.Dark ? Resource.Color.DarkButtonBack : ThemeHelper.BackTheme == ThemeHelper.BackColors.Black ? Android.Resource.Color.Black : Android.Resource.Color.White);
            btnReject.SetCompoundDrawablesWithIntrinsicBounds(IconHelper.Drawable(this, Com.Elretia.Typeface.GoogleMaterial.Icon.GmdCallEnd, 24, Android.Resource.Color.HoloRedDark), null, null, null);
            btnGetCall.SetCompoundDrawablesWithIntrinsicBounds(IconHelper.Drawable(this, enableVideo ? Com.Elretia.Typeface.GoogleMaterial.Icon.GmdVideocam : Com.Elretia.Typeface.GoogleMaterial.Icon.GmdCall, 18, Android.Resource.Color.HoloGreenDark), null, null, null);
            PopupLayout.SetBackgroundResource(ThemeHelper.BackTheme == ThemeHelper.BackColors.Dark ? Resource.Drawable.DarkPopupLayout : ThemeHelper.BackTheme == ThemeHelper.BackColors.Black ? Resource.Drawable.BlackPopupLayout : Resource.Drawable.LightPopupLayout);
        }
        private class BackPressed : OnBackPressedCallback
        {
            public BackPressed() : base(true) { }

            public override void HandleOnBackPressed()
            {
                //nothing to do
            }
        }
    }
}
