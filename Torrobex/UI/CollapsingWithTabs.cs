/*
 * Fades a content view out when its app bar collapses past a fixed offset and back in when the bar
 * expands again, and fills the header image when the view is set up. PrepareActivity must run
 * first: it stores the content view and the activity, then registers the object as the app bar's
 * offset listener. OnOffsetChanged then calls StartAlphaAnimation only when the visibility flag
 * flips. SetBackground uses the stored activity to find the header image view.
 */
using Android.Views;
using Android.Views.Animations;
using Android.Widget;
using AndroidX.ViewPager.Widget;
using Torrobex.Common;
using Torrobex.Shared;
using Google.Android.Material.AppBar;
using Google.Android.Material.Tabs;
using UI = Torrobex.UI;

namespace Torrobex.UI
{
	class CollapsingWithTabs : BaseClass, AppBarLayout.IOnOffsetChangedListener
	{
		private View content;
		/// <summary>
		/// Starts true, so the first fade the listener can start is a fade-out.
		/// </summary>
		private bool contentVisible = true;
		private BaseActivity activity;
		private const int ALPHA_ANIMATIONS_DURATION = 500;

		public void OnOffsetChanged(AppBarLayout appBarLayout, int verticalOffset)
		{
            // AppBarLayout reports 0 when fully expanded and more negative values as it collapses,
            // in pixels. An offset of -40 keeps the content shown, while -60 hides it.
            if (verticalOffset < -56)
			{
				// The flag makes sure an animation starts only when the threshold is crossed, not
				// on every offset callback.
				if (contentVisible)
				{
					contentVisible = false;
					StartAlphaAnimation(ALPHA_ANIMATIONS_DURATION, ViewStates.Invisible);
				}
			}
			else
			{
				if (!contentVisible)
				{
					contentVisible = true;
					StartAlphaAnimation(ALPHA_ANIMATIONS_DURATION, ViewStates.Visible);
				}
			}
		}

		private void StartAlphaAnimation(long duration, ViewStates visibility)
		{
			// The visibility argument only picks the fade direction; the view's Visibility
			// property is never changed, so a faded-out view still takes up its space.
			var alphaAnimation = visibility == ViewStates.Visible ? new AlphaAnimation(0, 1) : new AlphaAnimation(1, 0);

			alphaAnimation.Duration = duration;
			// FillAfter keeps the end alpha once the animation finishes; without it the view would
			// pop back to full opacity.
			alphaAnimation.FillAfter = true;
			content.StartAnimation(alphaAnimation);
		}

		internal void PrepareActivity(BaseActivity activity, AppBarLayout appBar, ViewPager viewPager, TabLayout tabs, View content, string picture, string coverImage)
		{
			this.content = content;
			this.activity = activity;
			appBar.AddOnOffsetChangedListener(this);

			// The cast assumes the tabs sit inside a FrameLayout; any other parent layout makes it
			// throw.
			var tabLayout = (FrameLayout.LayoutParams)tabs.LayoutParameters;
            tabLayout.Gravity = GravityFlags.Bottom;
            tabs.LayoutParameters = tabLayout;
			
			// With no cover image the profile header is hidden, and the image view gets the
			// profile picture instead.
			if (string.IsNullOrWhiteSpace(coverImage))
			{
				LinearLayout profileHeader = activity.FindViewById<LinearLayout>(Resource.Id.ProfileHeader);
				profileHeader.Visibility = ViewStates.Gone;
			}
			viewPager.SetBackgroundResource(AndroidHelper.ThemeBackgroundColor(activity));
			SetBackground(picture, coverImage);
		}

		internal async void SetBackground(string picture, string coverImage)
		{
			ImageFileUIHelper ifUIHelper = new ImageFileUIHelper(activity);
			ImageView splitImage = activity.FindViewById<ImageView>(UI.Resource.Id.SplitImage);
			// Uses the cover image when there is one, otherwise the picture; the same empty-cover
			// test is also passed on as a flag. Because the method is async void, PrepareActivity
			// does not wait for the image.
			await ifUIHelper.SetImageAsync(splitImage, string.IsNullOrWhiteSpace(coverImage) ? picture : coverImage, 0, 0, ImageFileUIHelper.DefaultBlurRadius, string.IsNullOrWhiteSpace(coverImage), false, 0, "", false);
		}
	}
}
