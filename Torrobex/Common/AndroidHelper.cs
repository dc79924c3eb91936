/*
 * Static helpers that read device, display and theme state for the rest of the app. The five
 * static color fields cache resolved theme values. A value of 0 means "not resolved yet", so each
 * ThemeXxx getter resolves its attribute from the passed context's theme on first use and returns
 * the cached value afterwards. ResetColors puts all five back to 0, so the next calls resolve
 * again, for example against a new theme. Everything else queries the system fresh on every call
 * through Application.Context or the given context, and keeps no state.
 */
using Android.Content;
using Android.Content.PM;
using Android.Graphics;
using Android.OS;
using Android.Provider;
using Android.Util;
using Android.Views;
using Android.Runtime;
using Torrobex.Security;
using Torrobex.Shared;
using System;
using Android.App;
using Android.Opengl;


namespace Torrobex.Common
{
    internal class AndroidHelper : BaseClass
    {
        internal static int TabletSubstractor => 325;

        /// <summary>
        /// Shared caches for the theme getters below; 0 doubles as the "not yet resolved" marker,
        /// so a genuinely resolved 0 would be looked up again on every call.
        /// </summary>
        private static int textColor, colorPrimary, backgroundColor, colorPrimaryDark, secondaryTextColor;

        /// <summary>
        /// Returns false both when the package is missing and on any other lookup failure, because
        /// every exception is swallowed and pi stays null.
        /// </summary>
        internal static bool ChromeInstalled()
        {
            PackageInfo pi = null;
            try
            {
                // API 33 and later need the PackageInfoFlags overload; older versions take the
                // plain flags value, here no flags.
                if (Build.VERSION.SdkInt >= BuildVersionCodes.Tiramisu)
                {
                    pi = Application.Context.PackageManager.GetPackageInfo("com.android.chrome", PackageManager.PackageInfoFlags.Of(0));
                }
                else
                {
                    pi = Application.Context.PackageManager.GetPackageInfo("com.android.chrome", default(PackageInfoFlags));
                }
            }
            catch
            {
            }
            return pi != null;
        }

        /// <summary>
        /// Returns pixel width and height, with system bars removed on newer platforms only.
        /// </summary>
        internal static Dimension DisplayDimensions()
        {
            Dimension dimension = new Dimension();
            DisplayMetrics metrics = new DisplayMetrics();
            IWindowManager manager = Application.Context.GetSystemService(Context.WindowService).JavaCast<IWindowManager>();

            // On API 30+ the window bounds include the system bars, so their insets are
            // subtracted; insets are taken ignoring visibility, so hidden bars still count.
            // Example: bounds 1080x2400 with top 63 and bottom 126 give 1080x2211.
            if (Build.VERSION.SdkInt >= BuildVersionCodes.R)
            {
                WindowMetrics windowMetrics = manager.CurrentWindowMetrics;

                var insets = windowMetrics.WindowInsets.GetInsetsIgnoringVisibility(WindowInsets.Type.SystemBars());
                dimension.Width = windowMetrics.Bounds.Width() - insets.Left - insets.Right;
                dimension.Height = windowMetrics.Bounds.Height() - insets.Top - insets.Bottom;
            }
            else
            {
                // Older platforms use the display metrics as reported, with no inset subtraction.
                manager.DefaultDisplay.GetMetrics(metrics);
                dimension.Width = metrics.WidthPixels;
                dimension.Height = metrics.HeightPixels;
            }

            return dimension;
        }

        /// <summary>
        /// Maps the default display's rotation to a side: 0 and 180 give Bottom, 90 gives Right,
        /// 270 gives Left, and any other value gives None.
        /// </summary>
        internal static NavigationBarPositions NavigationBarPosition()
        {
            IWindowManager manager = Application.Context.GetSystemService(Context.WindowService).JavaCast<IWindowManager>();
            SurfaceOrientation rotation = manager.DefaultDisplay.Rotation;
            switch (rotation)
            {
                case SurfaceOrientation.Rotation0:
                case SurfaceOrientation.Rotation180:
                    return NavigationBarPositions.Bottom;

                case SurfaceOrientation.Rotation90:
                    return NavigationBarPositions.Right;

                case SurfaceOrientation.Rotation270:
                    return NavigationBarPositions.Left;

                default:
                    return NavigationBarPositions.None;
            }
        }

        /// <summary>
        /// GL limits can only be read with a current GL context, so this builds a throwaway 64x64
        /// pbuffer and an OpenGL ES 2 context, reads the limit, then releases both. It returns 0
        /// when no matching config exists.
        /// </summary>
        internal static int MaxTextureSize()
        {
            int maxSize = 0;
            EGLDisplay display = EGL14.EglGetDisplay(EGL14.EglDefaultDisplay);

            int[] version = new int[2];
            // The major version is written into version[0] and the minor into version[1].
            EGL14.EglInitialize(display, version, 0, version, 1);

            int[] attributes = new[]{
            EGL14.EglColorBufferType, EGL14.EglRgbBuffer,
            EGL14.EglLevel, 0,
            EGL14.EglRenderableType, EGL14.EglOpenglEs2Bit,
            EGL14.EglSurfaceType, EGL14.EglPbufferBit,
            EGL14.EglNone};

            EGLConfig[] configs = new EGLConfig[1];
            int[] nearConfigs = new int[1];

            // Asks for at most one config; nearConfigs[0] receives how many matched, and 0 skips
            // the whole query.
            EGL14.EglChooseConfig(display, attributes, 0, configs, 0, 1, nearConfigs, 0);

            if (nearConfigs[0] != 0)
            {

                EGLConfig config = configs[0];

                int[] surfacesAttribs = {
                EGL14.EglWidth, 64,
                EGL14.EglHeight, 64,
                EGL14.EglNone };

                EGLSurface surface = EGL14.EglCreatePbufferSurface(display, config, surfacesAttribs, 0);

                int[] contextAttribs = {
                EGL14.EglContextClientVersion, 2,
                EGL14.EglNone };

                EGLContext context = EGL14.EglCreateContext(display, config, EGL14.EglNoContext, contextAttribs, 0);

                EGL14.EglMakeCurrent(display, surface, surface, context);

                int[] maxSizeArray = new int[1];
                GLES20.GlGetIntegerv(GLES20.GlMaxTextureSize, maxSizeArray, 0);
                maxSize = maxSizeArray[0];

                // The context is unbound before surface and context are destroyed, leaving nothing
                // current on this thread.
                EGL14.EglMakeCurrent(display, EGL14.EglNoSurface, EGL14.EglNoSurface, EGL14.EglNoContext);
                EGL14.EglDestroySurface(display, surface);
                EGL14.EglDestroyContext(display, context);
            }

            // Runs whether or not a config was found, so the display is released on both paths.
            EGL14.EglTerminate(display);

            return maxSize;
        }

        internal static void ResetColors()
        {
            textColor = 0;
            colorPrimary = 0;
            backgroundColor = 0;
            colorPrimaryDark = 0;
            secondaryTextColor = 0;
        }

        /// <summary>
        /// Returns the resource id of the resolved attribute, not a color value. When the attribute
        /// doesn't resolve, or carries no resource id, 0 is returned and the next call tries again.
        /// </summary>
        internal static int ThemeColorPrimary(Context context)
        {
            if (colorPrimary == 0)
            {
                TypedValue typedValue = new TypedValue();
                if (context.Theme.ResolveAttribute(Android.Resource.Attribute.ColorPrimary, typedValue, true))
                {
                    colorPrimary = typedValue.ResourceId;
                }
            }

            return colorPrimary;
        }

        internal static int ThemeColorPrimaryDark(Context context)
        {
            if (colorPrimaryDark == 0)
            {
                TypedValue typedValue = new TypedValue();
                if (context.Theme.ResolveAttribute(Android.Resource.Attribute.ColorPrimaryDark, typedValue, true))
                {
                    colorPrimaryDark = typedValue.ResourceId;
                }
            }

            return colorPrimaryDark;
        }

        internal static int ThemeTextColor(Context context)
        {
            if (textColor == 0)
            {
                TypedValue typedValue = new TypedValue();
                if (context.Theme.ResolveAttribute(Android.Resource.Attribute.TextColorPrimary, typedValue, true))
                {
                    textColor = typedValue.ResourceId;
                }
            }

            return textColor;
        }

        internal static int ThemeSecondaryColor(Context context)
        {
            if (secondaryTextColor == 0)
            {
                TypedValue typedValue = new TypedValue();
                if (context.Theme.ResolveAttribute(Android.Resource.Attribute.TextColorSecondary, typedValue, true))
                {
                    secondaryTextColor = typedValue.ResourceId;
                }
            }

            return secondaryTextColor;
        }

        internal static int ThemeBackgroundColor(Context context)
        {
            if (backgroundColor == 0)
            {
                TypedValue typedValue = new TypedValue();
                // The background is cached only when the window background resolves to a color
                // type. A drawable background leaves the cache at 0 and returns 0.
                if (context.Theme.ResolveAttribute(Android.Resource.Attribute.WindowBackground, typedValue, true)
                    && typedValue.Type >= DataType.FirstColorInt && typedValue.Type <= DataType.LastColorInt)
                {
                    backgroundColor = typedValue.ResourceId;
                }
            }
            return backgroundColor;
        }

        internal static int ActionBarHeight(Context context)
        {
            int actionBarHeight = 0;
            TypedValue typedValue = new TypedValue();
            if (context.Theme.ResolveAttribute(Android.Resource.Attribute.ActionBarSize, typedValue, true))
            {
                // The attribute holds a complex dimension; it is converted to whole pixels with
                // this context's display metrics. The result stays 0 if the attribute is missing.
                actionBarHeight = TypedValue.ComplexToDimensionPixelSize(typedValue.Data, context.Resources.DisplayMetrics);
            }

            return actionBarHeight;
        }

        internal static int StatusBarHeight(Context context)
        {
            // GetIdentifier returns 0 when the system has no such dimen resource, which this maps
            // to a height of 0.
            int resourceId = context.Resources.GetIdentifier("status_bar_height", "dimen", "android");
            if (resourceId <= 0)
            {
                return 0;
            }

            return context.Resources.GetDimensionPixelSize(resourceId);
        }

        /// <summary>
        /// Reports a height only on devices with neither a permanent menu key nor a hardware back
        /// key. Devices with either get 0, as do those lacking the system dimen.
        /// </summary>
        internal static int NavigationBarHeight()
        {
            int navigationBarHeight = 0;
            bool hasBackKey = KeyCharacterMap.DeviceHasKey(Keycode.Back);

            if (!ViewConfiguration.Get(Application.Context).HasPermanentMenuKey && !hasBackKey)
            {
                int resourceId = Application.Context.Resources.GetIdentifier("navigation_bar_height", "dimen", "android");
                navigationBarHeight = resourceId > 0 ? Application.Context.Resources.GetDimensionPixelSize(resourceId) : 0;
            }

            return navigationBarHeight;
        }

        internal static string GetDeviceId()
        {
            // The device's Android ID string is passed through Crypt.StrMD5 before it is returned.
            return Crypt.StrMD5(Settings.Secure.GetString(Application.Context.ContentResolver, Settings.Secure.AndroidId));
        }

        /// <summary>
        /// Returns true only when the keyguard is not active and the screen is interactive. For
        /// example, locked gives false, unlocked with the screen off gives false, and unlocked with
        /// the screen on gives true.
        /// </summary>
        internal static bool IsUserPresent()
        {
            bool present;
            KeyguardManager myKM = (KeyguardManager)Application.Context.GetSystemService(Context.KeyguardService);
            bool isLocked = myKM.InKeyguardRestrictedInputMode();
            if (isLocked)
            {
                present = true;
            }
            else
            {
                PowerManager pm = (PowerManager)Application.Context.GetSystemService(Context.PowerService);
                present = !pm.IsInteractive;
            }

            return !present;
        }
    }
}
