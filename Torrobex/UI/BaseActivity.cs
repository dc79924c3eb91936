/*
 * Serves as the common base for the app's activities. It installs itself as the process-wide
 * uncaught exception handler, fixes the screen orientation, resolves the signed-in account into
 * Globals.User and applies the theme before the platform creates the activity. The canSetTheme
 * flag stored by the two-argument OnCreate later decides whether SetContentView paints a
 * background and toolbar popup theme, and whether OnPostCreate colours the system bars.
 * Backgrounds come either from a profile image URL loaded asynchronously or from a mipmap chosen
 * by orientation. OnPostCreate also starts an update check, and a failed update result reported
 * back here ends the app.
 */
using Acr.UserDialogs;
using AndroidX.AppCompat.App;
using AndroidX.AppCompat.Widget;
using AndroidX.Emoji.Text;
using AndroidX.ViewPager.Widget;
using Torrobex.Common;
using Torrobex.Data;
using Torrobex.Logs;
using Torrobex.Resources.Strings;
using Torrobex.Shared;
using Google.Android.Material.Tabs;

namespace Torrobex.UI
{
        internal class BaseActivity : AppCompatActivity, Java.Lang.Thread.IUncaughtExceptionHandler
        {
                /// <summary>
                /// Set only in OnCreate, so SetContentView and OnPostCreate depend on OnCreate
                /// having run first; while it is false, no theme, background or bar colours are
                /// applied.
                /// </summary>
                private bool canSetTheme;
                // The handler that was in place before the first activity replaced it, so an
                // uncaught exception is handed on to it after it is logged.
                private static Java.Lang.Thread.IUncaughtExceptionHandler previousHandler;
                private ThemeHelper themes;

                /// <summary>
                /// Registered as the process-wide default handler in OnCreate, so uncaught Java
                /// exceptions from any thread land here; they are logged (a null throwable is not) and
                /// handed on to the handler that was in place before.
                /// </summary>
                public void UncaughtException(Java.Lang.Thread thread, Java.Lang.Throwable ex)
                {
                        if (ex != null)
                        {
                                LogHelper.Error(Class.Name + " UncaughtException", $"{ ex.Message }\r\n{ ex.StackTrace }");
                        }
                        // When no earlier handler was captured, the exception is only logged and
                        // this method returns.
                        previousHandler?.UncaughtException(thread, ex);
                }

                /// <summary>
                /// Created on first access and reused for the life of the activity.
                /// </summary>
                internal ThemeHelper Themes
                {
                        get
                        {
                                if (themes == null)
                                {
                                        themes = new ThemeHelper();
                                }

                                return themes;
                        }
                }

                protected void SetFullTransparent()
                {
                        // Translucent flags are cleared and DrawsSystemBarBackgrounds is added
                        // because the window only honours the transparent bar colours set below
                        // when it draws the bar backgrounds itself.
                        Window.ClearFlags(Android.Views.WindowManagerFlags.TranslucentStatus);
                        Window.ClearFlags(Android.Views.WindowManagerFlags.TranslucentNavigation);
                        Window.AddFlags(Android.Views.WindowManagerFlags.DrawsSystemBarBackgrounds);
                        Window.SetStatusBarColor(Android.Graphics.Color.Transparent);
                        Window.SetNavigationBarColor(Android.Graphics.Color.Transparent);
                        Themes.SetTaskDescription(this, true);
                }

                /// <summary>
                /// The method is async void, so callers return before the image has loaded and
                /// cannot observe any exception from the load. Nothing happens when the layout has
                /// no imgBackground view.
                /// </summary>
                protected async void SetBackgroundUrl(string url)
                {
                        var imageView = FindViewById<Android.Widget.ImageView>(Resource.Id.imgBackground);

                        if (imageView != null)
                        {
                                ImageFileUIHelper imageHelper = new ImageFileUIHelper(this);
                                // Loads the image with the helper's default blur radius, and only
                                // after that does the layout switch to hidden navigation and show
                                // the circularViews layout.
                                await imageHelper.SetImageAsync(imageView, url, 0, 0, ImageFileUIHelper.DefaultBlurRadius, true, false, 0, "", false, UserImageType.User);
                                Window.DecorView.SystemUiVisibility = (Android.Views.StatusBarVisibility)Android.Views.SystemUiFlags.LayoutHideNavigation;
                                var linearLayout = FindViewById<Android.Widget.LinearLayout>(Resource.Id.circularViews);
                                linearLayout.Visibility = Android.Views.ViewStates.Visible;
                        }

                }

                protected int GetBackgroundResourceId()
                {
                        // Any orientation other than landscape, including an undefined one, gets
                        // the portrait background.
                        if (Resources.Configuration.Orientation != Android.Content.Res.Orientation.Landscape)
                        {
                                return Resource.Mipmap.ChatMainBackground;
                        }
                        else
                        {
                                return Resource.Mipmap.ChatLandscapeBackground;
                        }
                }

                protected void SetBackgroundResource(bool canUseProfileImage)
                {
                        // A profile image is used only when the caller allows it and the
                        // ThemeHelper.UseProfileImage setting is on; otherwise imageUrl stays
                        // empty and the mipmap branch runs.
                        bool useImage = canUseProfileImage && ThemeHelper.UseProfileImage;
                        string imageUrl = string.Empty;

                        if (useImage && Globals.User != null)
                        {
                                // A cover image is preferred, and the picture is used only when
                                // the cover is blank.
                                imageUrl = string.IsNullOrWhiteSpace(Globals.User.CoverImage) ? Globals.User.Picture : Globals.User.CoverImage;
                        }

                        // The value "-" is treated the same as an empty URL, so it falls through
                        // to the built-in background.
                        if (!string.IsNullOrWhiteSpace(imageUrl) && imageUrl != "-")
                        {
                                // The URL passed here is the one chosen above, cover image or
                                // picture.
                                SetBackgroundUrl(imageUrl);
                        }
                        else
                        {
                                var backgroundPicture = Android.Graphics.BitmapFactory.DecodeResource(Resources, GetBackgroundResourceId());

                                // If the resource cannot be decoded, the window background is left
                                // as it was.
                                if (backgroundPicture != null)
                                {
                                        Window.SetBackgroundDrawable(new Android.Graphics.Drawables.BitmapDrawable(Resources, backgroundPicture));
                                }
                        }
                }

                protected bool HasProfileImages(Communication.ShortProfile profile)
                {
                        bool hasImages = false;

                        if (profile != null)
                        {
                                // For example, a Picture of "-" with a non-empty CoverImage gives
                                // false, because the "-" test applies even when a cover image
                                // exists. A null profile also gives false.
                                hasImages = (!string.IsNullOrWhiteSpace(profile.Picture) || !string.IsNullOrWhiteSpace(profile.CoverImage)) && profile.Picture != "-";
                        }

                        return hasImages;
                }

                protected void ConfigureTabs(ViewPager pager, TabLayout tabs)
                {
                        // The Modern back theme gets the second background and every other theme
                        // gets the third, after which the tabs are bound to the pager's pages.
                        tabs.SetBackgroundResource(ThemeHelper.BackTheme == ThemeHelper.BackColors.Modern ? Resource.Mipmap.ChatSecondBackground : Resource.Mipmap.ChatThirdBackground);
                        tabs.SetupWithViewPager(pager);
                }

                protected override void OnActivityResult(int requestCode, Android.App.Result resultCode, Android.Content.Intent data)
                {
                        // The request code is read as an ActivityResults value, so only requests
                        // started with that enum's Update code take the first branch.
                        ActivityResults requestType = (ActivityResults)requestCode;

                        if (requestType == ActivityResults.Update)
                        {
                                // An Update request that returns Ok is consumed here with no
                                // action and is not passed to the base class.
                                if (resultCode != Android.App.Result.Ok)
                                {
                                        MessagesHelper showMessage = new MessagesHelper();
                                        showMessage.OnOk += async () =>
                                          {
                                                  // The last update check value is reset to 0 before
                                                  // the task is removed and the process exits, after
                                                  // the user confirms the error.
                                                  await SettingsDb.SetGlobalLongValueAsync(SettingsDb.LASTUPDATECHECK, 0);
                                                  FinishAndRemoveTask();
                                                  Java.Lang.JavaSystem.Exit(0);
                                          };
                                        showMessage.ShowErrorMessage(GlobalResources.UpdateFailed);
                                }
                        }
                        else
                        {
                                base.OnActivityResult(requestCode, resultCode, data);
                        }
                }

                protected void SetVisibleState(Android.Views.ViewStates state, params Android.Views.View[] views)
                {
                        foreach (var view in views)
                        {
                                // Null entries are skipped, so callers can pass views that a
                                // layout may not contain.
                                if (view != null)
                                {
                                        view.Visibility = state;
                                }
                        }
                }

                public override void SetContentView(int layoutResID)
                {
                        // Every plain SetContentView call allows a background to be set; the
                        // two-argument overload is the way to suppress it.
                        SetContentView(layoutResID, true);
                }

                public void SetProfileBackground(Communication.ShortProfile profile)
                {
                        if (HasProfileImages(profile))
                        {
                                // Collapsing activities prefer the cover image over the picture,
                                // while other activities always use the picture.
                                string imageUrl = this.Themes.IsCollapsingActivity(this) ? (string.IsNullOrWhiteSpace(profile.CoverImage) ? profile.Picture : profile.CoverImage) : profile.Picture;

                                SetBackgroundUrl(imageUrl);
                        }
                        else
                        {
                                // Passing false makes SetBackgroundResource skip profile images,
                                // so the window gets the orientation-specific mipmap.
                                SetBackgroundResource(false);
                        }
                }

                public void SetContentView(int layoutResID, bool canSetBackground)
                {
                        // The base call comes first because FindViewById below, and in the
                        // background helpers, can only find views after the layout is inflated.
                        base.SetContentView(layoutResID);

                        if (canSetTheme)
                        {
                                if (canSetBackground && ThemeHelper.BackTheme == ThemeHelper.BackColors.Modern)
                                {
                                        if (this is CommActivity)
                                        {
                                                // For a CommActivity the background shows the
                                                // friend's profile rather than the signed-in user's;
                                                // when Friend is null, no background is set at all.
                                                var friend = (this as CommActivity).Friend;

                                                if (friend != null)
                                                {
                                                        SetProfileBackground(friend);
                                                }
                                        }
                                        else
                                        {
                                                SetBackgroundResource(true);
                                        }
                                }

                                Toolbar toolbar = FindViewById<Toolbar>(Resource.Id.toolbar);

                                if (toolbar != null)
                                {
                                        toolbar.PopupTheme = Themes.GetPopupTheme();
                                }
                        }
                }

                protected override void OnCreate(Android.OS.Bundle savedInstanceState)
                {
                        OnCreate(savedInstanceState, true);
                }

                protected virtual void OnCreate(Android.OS.Bundle savedInstanceState, bool canSetTheme, bool getGlobalUser = true)
                {
                        // Each new activity replaces the default handler with itself, and this
                        // test keeps previousHandler pointing at the handler that existed before
                        // any activity. Without it, a later activity would chain to an earlier
                        // activity instance.
                        if (Java.Lang.Thread.DefaultUncaughtExceptionHandler is not BaseActivity)
                                previousHandler = Java.Lang.Thread.DefaultUncaughtExceptionHandler;
                        Java.Lang.Thread.DefaultUncaughtExceptionHandler = this;
                        UserDialogs.Init(this);
                        // Video media, video and gallery activities, and any activity on a tablet,
                        // may follow the sensor in every orientation; everything else is locked to
                        // portrait.
                        RequestedOrientation = (this is MediaActivity && (this as MediaActivity).IsVideo || this is VideoActivity || this is GalleryActivity || Xamarin.Essentials.DeviceInfo.Idiom == Xamarin.Essentials.DeviceIdiom.Tablet) ? Android.Content.PM.ScreenOrientation.FullSensor : Android.Content.PM.ScreenOrientation.Portrait;

                        if (getGlobalUser)
                        {
                                var userId = Intent.GetStringExtra(ActivityConsts.USERID);

                                // An explicit USERID extra always wins; otherwise the stored
                                // current account is loaded only when no user is set yet. For
                                // example, with Globals.User at id "a" and an extra of "b",
                                // account "b" is loaded, while an empty extra leaves "a" in place.
                                if (Globals.User == null || !string.IsNullOrWhiteSpace(userId))
                                {
                                        if (string.IsNullOrWhiteSpace(userId))
                                        {
                                                userId = SettingsDb.GetGlobalStringValue(SettingsDb.CURRENTACCOUNT);
                                        }

                                        if (!string.IsNullOrWhiteSpace(userId))
                                        {
                                                // The profile is reloaded only when the id differs,
                                                // so repeated launches for the same account reuse
                                                // the existing Globals.User.
                                                if (Globals.User == null || Globals.User.Id != userId)
                                                {
                                                        Globals.User = AccountsDb.GetAccountProfile(userId);
                                                }
                                        }
                                }
                        }

                        this.canSetTheme = canSetTheme;

                        if (this.canSetTheme)
                        {
                                // The theme is set before base.OnCreate so that it is already in
                                // place when the base class sets up the window.
                                SetTheme(Themes.GetStandardTheme());
                        }

                        base.OnCreate(savedInstanceState);
                }

                protected override void OnPostCreate(Android.OS.Bundle savedInstanceState)
                {
                        base.OnPostCreate(savedInstanceState);

                        if (canSetTheme)
                        {
                                Themes.SetStatusNavBarColor(this, true);
                                // The task description uses the Modern variant only when the
                                // Modern back theme is selected.
                                Themes.SetTaskDescription(this, ThemeHelper.BackTheme == ThemeHelper.BackColors.Modern);
                        }

                        // An update check is started in the post-create step of every activity
                        // that derives from this class.
                        var update = new UpdateManager(this, false);
                        update.CheckForUpdates();
                }

                internal Toolbar SetToolBar(bool showHome = true, bool showTitle = true, bool setAppBarColor = true)
                {
                        Toolbar toolbar = FindViewById<Toolbar>(Resource.Id.toolbar);

                        // When the layout has no toolbar view, nothing is configured and null is
                        // returned.
                        if (toolbar != null)
                        {
                                if (setAppBarColor)
                                {
                                        Themes.SetAppBarColor(this);
                                }

                                SetSupportActionBar(toolbar);

                                // SupportActionBar is available here because SetSupportActionBar
                                // has just installed the toolbar as the action bar.
                                SupportActionBar.SetDisplayUseLogoEnabled(false);
                                SupportActionBar.SetDisplayHomeAsUpEnabled(showHome);
                                SupportActionBar.SetDisplayShowTitleEnabled(showTitle);
                        }

                        return toolbar;
                }

                public void HideKeyboard()
                {
                        Android.Views.InputMethods.InputMethodManager imm = (Android.Views.InputMethods.InputMethodManager)GetSystemService(InputMethodService);
                        Android.Views.View view = CurrentFocus;

                        // With no focused view there is no window token to hide the keyboard from,
                        // so nothing happens.
                        if (view != null)
                        {
                                imm.HideSoftInputFromWindow(view.WindowToken, 0);
                        }
                }
        }
}
