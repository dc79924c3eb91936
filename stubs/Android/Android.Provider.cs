// Stand-in for Android.Provider (android.provider) of Mono.Android.
namespace Android.Provider
{
    public static class Settings
    {
        public const string ActionManageOverlayPermission = "android.settings.action.MANAGE_OVERLAY_PERMISSION";
        public const string ActionRequestIgnoreBatteryOptimizations = "android.settings.REQUEST_IGNORE_BATTERY_OPTIMIZATIONS";
        // The packages a user let draw over other apps on the system's page (SystemActivity); none on a fresh install.
        public static global::System.Collections.Generic.HashSet<string> DrawOverlays { get; } = new global::System.Collections.Generic.HashSet<string>();
        public static bool CanDrawOverlays(Android.Content.Context context) => DrawOverlays.Contains(context.PackageName);
        public static class Secure
        {
            public const string AndroidId = "android_id";
            // The device's settings, as the host sets them.
            public static global::System.Collections.Generic.Dictionary<string, string> Values { get; } = new global::System.Collections.Generic.Dictionary<string, string> { [AndroidId] = "0000000000000000" };
            public static string GetString(Android.Content.ContentResolver resolver, string name) => Values.TryGetValue(name, out var v) ? v : null;
        }

        public static class Global
        {
            // The device's global settings, as the host sets them; "zen_mode" 0 is do-not-disturb off.
            public static global::System.Collections.Generic.Dictionary<string, int> Values { get; } = new global::System.Collections.Generic.Dictionary<string, int>();
            public static int GetInt(Android.Content.ContentResolver cr, string name) => Values.TryGetValue(name, out var v) ? v : 0;
        }

        public static class System
        {
            public static Android.Net.Uri DefaultRingtoneUri { get; } = Android.Net.Uri.Parse("content://settings/system/ringtone");
            public static Android.Net.Uri DefaultNotificationUri { get; } = Android.Net.Uri.Parse("content://settings/system/notification_sound");
        }
    }

    public static class MediaStore
    {
        public const string ActionImageCapture = "android.media.action.IMAGE_CAPTURE";
        public const string ActionVideoCapture = "android.media.action.VIDEO_CAPTURE";
        public const string ActionPickImages = "android.provider.action.PICK_IMAGES";
        public const string ExtraOutput = "output";
        public const string ExtraPickImagesMax = "android.provider.extra.PICK_IMAGES_MAX";
        public static class Images
        {
            public static class Media
            {
                public static Android.Net.Uri ExternalContentUri { get; } = Android.Net.Uri.Parse("content://media/external/images/media");
                public static Android.Graphics.Bitmap GetBitmap(Android.Content.ContentResolver cr, Android.Net.Uri url)
                {
                    using var stream = cr.OpenInputStream(url);
                    return Android.Graphics.BitmapFactory.DecodeStream(stream);
                }
            }
            public static class ImageColumns
            {
                public const string Data = "_data";
            }
        }
        public static class Video
        {
            public static class Media
            {
                public static Android.Net.Uri ExternalContentUri { get; } = Android.Net.Uri.Parse("content://media/external/video/media");
            }
        }
        public static class Audio
        {
            public static class Media
            {
                public static Android.Net.Uri ExternalContentUri { get; } = Android.Net.Uri.Parse("content://media/external/audio/media");
            }
        }
    }
}
