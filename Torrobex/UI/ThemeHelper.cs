using Android.App;
using Android.Graphics;
using AndroidX.Core.Content;
using Torrobex.Data;

namespace Torrobex.UI
{
    /// <summary>
    /// The app's look, taken from the APPSTYLE setting: theme styles, bar colours and the divider
    /// colour for the chosen background.
    /// </summary>
    internal class ThemeHelper
    {
        internal const string DEFAULTAPPSTYLE = "modern";

        internal enum BackColors { Modern, Light, Dark, Black }

        internal record ThemeColor(int PrimaryColor, int PrimaryDarkColor);

        internal static BackColors BackTheme =>
            System.Enum.TryParse(SettingsDb.GetGlobalStringValue(SettingsDb.APPSTYLE, DEFAULTAPPSTYLE), true, out BackColors back) ? back : BackColors.Modern;

        internal static bool IsDarkBack => BackTheme != BackColors.Light;

        /// <summary>
        /// Only the modern style shows the profile image behind the content.
        /// </summary>
        internal static bool UseProfileImage => BackTheme == BackColors.Modern && SettingsDb.GetGlobalBoolValue(SettingsDb.USEPROFILEIMAGE);

        internal static int DividerColor => IsDarkBack ? Resource.Color.colorBackgroundDark : Resource.Color.tertiaryGray;

        internal static int BlackTheme => Resource.Style.AppTheme_NoActionBar_Black;

        internal int PrimaryDarkColor => GetThemeColor().PrimaryDarkColor;

        internal ThemeColor GetThemeColor() => new(Resource.Color.colorPrimary, Resource.Color.colorPrimaryDark);

        internal int GetStandardTheme() => BackTheme switch
        {
            BackColors.Light => Resource.Style.AppTheme_NoActionBar,
            BackColors.Black => Resource.Style.AppTheme_NoActionBar_Black,
            _ => Resource.Style.AppTheme_NoActionBar_Dark,
        };

        internal int GetSettingsTheme() => IsDarkBack ? Resource.Style.AppTheme_NoActionBar_Dark : Resource.Style.AppTheme_NoActionBar;

        internal int GetSearchTheme() => IsDarkBack ? Resource.Style.AppTheme_NoActionBar_Dark : Resource.Style.AppTheme;

        internal int GetPopupTheme() => IsDarkBack ? Resource.Style.PopupTheme_Dark : Resource.Style.PopupTheme_Light;

        internal int GetDialogTheme() => GetPopupTheme();

        /// <summary>
        /// The collapsing layouts (home, friend) carry the split image under their app bar.
        /// </summary>
        internal bool IsCollapsingActivity(Activity activity) => activity.FindViewById(Resource.Id.SplitImage) != null;

        internal void SetStatusNavBarColor(Activity activity, bool navigationBar)
        {
            var color = new Color(ContextCompat.GetColor(activity, PrimaryDarkColor));
            activity.Window.SetStatusBarColor(color);
            if (navigationBar)
                activity.Window.SetNavigationBarColor(color);
        }

        /// <summary>
        /// Unthemed screens (settings, feedback, about) use the app's default colours rather than
        /// the chosen theme colours.
        /// </summary>
        internal void SetTaskDescription(Activity activity, bool isThemed)
        {
            var color = isThemed ? GetThemeColor().PrimaryColor : Resource.Color.colorPrimary;
            activity.SetTaskDescription(new ActivityManager.TaskDescription(null, null, new Color(ContextCompat.GetColor(activity, color))));
        }

        internal void SetUnThemedStatusNavBarColor(Activity activity, bool isThemed)
        {
            var color = new Color(ContextCompat.GetColor(activity, isThemed ? PrimaryDarkColor : Resource.Color.colorPrimaryDark));
            activity.Window.SetStatusBarColor(color);
            activity.Window.SetNavigationBarColor(color);
        }

        internal void SetAppBarColor(Activity activity)
        {
            activity.FindViewById(Resource.Id.toolbar)?.SetBackgroundColor(new Color(ContextCompat.GetColor(activity, GetThemeColor().PrimaryColor)));
        }
    }
}
