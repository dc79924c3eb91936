// Stand-in for Android.Webkit (android.webkit) of Mono.Android.
using Android.Content;

namespace Android.Webkit
{
    public class WebView : Android.Widget.FrameLayout
    {
        public WebView(Context context) : base(context) { }
        public WebView(Context context, Android.Util.IAttributeSet attrs) : base(context, attrs) { }
    }

    public class MimeTypeMap : Java.Lang.Object
    {
        public static MimeTypeMap Singleton { get; } = new MimeTypeMap();
        public static string GetFileExtensionFromUrl(string url) => System.IO.Path.GetExtension(url ?? string.Empty).TrimStart('.').ToLowerInvariant();
        public string GetMimeTypeFromExtension(string extension) => extension switch
        {
            "jpg" or "jpeg" => "image/jpeg", "png" => "image/png", "gif" => "image/gif", "mp4" => "video/mp4",
            "mp3" => "audio/mpeg", "m4a" => "audio/mp4", "pdf" => "application/pdf", "txt" => "text/plain",
            _ => null,
        };
    }
}
