/*
 * Base dialog fragment that removes the title bar, picks a window background from the current back
 * theme, and sizes the window each time it resumes. OnResume and SetBackgroundImage both use
 * ifUIHelper, so Init must run before the dialog is shown. Subclasses can change Height in their
 * own Init, which otherwise wraps the content.
 */
using AndroidX.Fragment.App;

using Android.App;
using Android.Content.Res;
using Android.OS;
using Android.Views;
using Android.Widget;

using Xamarin.Essentials;

using Torrobex.Common;

namespace Torrobex.UI
{
	internal class DialogFragment : AndroidX.Fragment.App.DialogFragment
	{
    protected ImageFileUIHelper ifUIHelper;

    protected async void SetBackgroundImage(View view, string Url, bool Blur)
		{
			ImageView imageView = view.FindViewById<ImageView>(Resource.Id.background);
			if (imageView != null)
			{
				// Layouts without a view with the background id get no image and are silently
				// skipped.
				await ifUIHelper.SetImageAsync(imageView, Url, 0, 0, ImageFileUIHelper.DefaultBlurRadius, Blur, false, 0, string.Empty);
			}
		}

		protected virtual void Init()
    {
			ifUIHelper = new ImageFileUIHelper(Context);
    }

    protected int Height = ViewGroup.LayoutParams.WrapContent;


    internal DialogFragment()
		{ }

		public override Dialog OnCreateDialog(Bundle savedInstanceState)
		{
			Dialog dialog = base.OnCreateDialog(savedInstanceState);
			// RequestFeature only works before the window content is set, so it runs right after
			// the base dialog is created.
			dialog.Window.RequestFeature(WindowFeatures.NoTitle);
			dialog.Window.
				SetBackgroundDrawableResource(ThemeHelper.BackTheme == ThemeHelper.BackColors.Dark || ThemeHelper.BackTheme == ThemeHelper.BackColors.Modern
					? Resource.Drawable.back_dark
					: ThemeHelper.BackTheme == ThemeHelper.BackColors.Black ? Resource.Drawable.back_black : Resource.Drawable.back_light);
			return dialog;
		}

		public override void OnResume()
		{
			// In landscape the height is used instead, so the dialog keeps its portrait width;
			// e.g. a 1080x2340 screen gives 1080 in both orientations.
			int width = Resources.Configuration.Orientation == Orientation.Landscape
				? Resources.DisplayMetrics.HeightPixels : Resources.DisplayMetrics.WidthPixels;
			// Leaves a 64 dp margin; at density 3 a width of 1080 becomes 1080 - 192 = 888 px.
			int fragmentWidth = System.Convert.ToInt32(width - ifUIHelper.DPToPixel(64));
			if (DeviceInfo.Idiom == DeviceIdiom.Tablet)
			{
				fragmentWidth -= ifUIHelper.DPToPixel(AndroidHelper.TabletSubstractor);
			}
			Dialog.Window.SetLayout(fragmentWidth, Height);
			base.OnResume();
		}
	}
}
