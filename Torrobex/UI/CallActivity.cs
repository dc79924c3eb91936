/*
 * Full-screen portrait screen for an incoming call. It wakes the display, shows above the lock
 * screen and offers reject and answer buttons, with the back button acting as reject. Layout,
 * contact data and call handling come from CallBaseActivity; this class only configures the window
 * and wires the buttons.
 */
using Android.App;
using Android.Content;
using Android.Content.PM;
using Android.OS;
using Android.Views;
using Android.Widget;
using AndroidX.Activity;
using AndroidX.Lifecycle;
using Com.Elretia.Typeface;
using Torrobex.Resources.Strings;
using Torrobex.Shared;
using Com.Lilarcor.Cheeseknife;

namespace Torrobex.UI
{
	[Activity(Label = "@string/my_name", TurnScreenOn = true, ShowWhenLocked = true, ShowForAllUsers = true, ExcludeFromRecents = true, ScreenOrientation = ScreenOrientation.Portrait)]
	internal class CallActivity : CallBaseActivity
	{
		[InjectView(Resource.Id.btnReject)]
		private readonly ImageButton btnReject;
		
		[InjectView(Resource.Id.btnGetCall)]
		private readonly ImageButton btnGetCall;
		
		private class BackPressed : OnBackPressedCallback
		{
			private readonly CallActivity activity;
			public BackPressed(CallActivity activity) : base(true) => this.activity = activity;

			public override void HandleOnBackPressed()
			{
				// Back counts as rejecting the call; sender and args are null because no button
				// triggered it.
				activity.RejectCall(null, null);
			}
		}
		
		protected override void OnCreate(Bundle savedInstanceState)
		{
			SetTheme(Resource.Style.AppTheme);
			SetFullTransparent();

			base.OnCreate(savedInstanceState, Resource.Layout.CallMain, 0, string.Empty);
			
			// Must run after the base class has set the layout, since the injected buttons must
			// already exist. The Click subscriptions below depend on these fields being filled.
			Cheeseknife.Inject(this);
			
			OnBackPressedDispatcher.AddCallback(this, new BackPressed(this));
			
			// Below API 27 the window flags are used. Newer versions use the activity methods and
			// also ask the keyguard to dismiss, so the call screen can be used without unlocking
			// first.
			if ((int)Build.VERSION.SdkInt < 27)
			{
				Window.AddFlags(WindowManagerFlags.ShowWhenLocked | WindowManagerFlags.TurnScreenOn);
			}
			else
			{
				SetTurnScreenOn(true);
				SetShowWhenLocked(true);
				var keyguardManager = (KeyguardManager)GetSystemService(KeyguardService);
				keyguardManager.RequestDismissKeyguard(this, null);
			}
			
			// Add flag to prevent screen & device sleeping
			Window.AddFlags(WindowManagerFlags.KeepScreenOn);
			
			Init();

			SetBackgroundUrl(friend.Picture);
			LoadProfileImage(Resource.Id.profileImage, ifUIHelper.DPToPixel(4), "AAAAAA");

			btnReject.Click += RejectCall;
			btnGetCall.Click += GetCall;
			
			btnReject.SetImageDrawable(IconHelper.Drawable(this, GoogleMaterial.Icon.GmdCallEnd, 36, Android.Resource.Color.White, 0));
			btnGetCall.SetImageDrawable(IconHelper.Drawable(this, enableVideo ? GoogleMaterial.Icon.GmdVideocam : GoogleMaterial.Icon.GmdCall, 24, Android.Resource.Color.White, 0));
		}
	}
}
