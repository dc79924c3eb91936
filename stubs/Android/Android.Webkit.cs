// Stand-in for Android.Webkit (android.webkit) of Mono.Android.
using Android.Content;

namespace Android.Webkit
{
    public class WebView : Android.Widget.FrameLayout
    {
        public WebView(Context context) : base(context) { }
        public WebView(Context context, Android.Util.IAttributeSet attrs) : base(context, attrs) { }
        public WebView(Context context, Android.Util.IAttributeSet attrs, int defStyleAttr) : base(context, attrs) { }
        public WebSettings Settings { get; } = new PlainSettings();
        public bool HorizontalScrollBarEnabled { get; set; } = true;
        public bool VerticalScrollBarEnabled { get; set; } = true;
        public WebViewClient Client { get; private set; }
        public string Data { get; private set; }
        public void SetWebViewClient(WebViewClient client) => Client = client;
        public void SetWebChromeClient(WebChromeClient client) { }
        public void LoadDataWithBaseURL(string baseUrl, string data, string mimeType, string encoding, string historyUrl) => Data = data;
        // No script engine here: scripts give no value back.
        public void EvaluateJavascript(string script, IValueCallback resultCallback) => resultCallback?.OnReceiveValue(null);

        sealed class PlainSettings : WebSettings { }
    }

    public class MimeTypeMap : Java.Lang.Object
    {
        public static MimeTypeMap Singleton { get; } = new MimeTypeMap();
        public static string GetFileExtensionFromUrl(string url) => System.IO.Path.GetExtension(url ?? string.Empty).TrimStart('.').ToLowerInvariant();
        public string GetMimeTypeFromExtension(string extension) => extension switch
        {
            "jpg" or "jpeg" => "image/jpeg", "png" => "image/png", "gif" => "image/gif", "mp4" => "video/mp4",
            "mp3" => "audio/mpeg", "m4a" => "audio/mp4", "pdf" => "application/pdf", "txt" => "text/plain", "csv" => "text/csv",
            _ => null,
        };
    }
}

namespace Android.Webkit
{
    public interface IValueCallback : Android.Runtime.IJavaObject
    {
        void OnReceiveValue(Java.Lang.Object value);
    }

    public interface IWebResourceRequest : Android.Runtime.IJavaObject
    {
        Android.Net.Uri Url { get; }
    }

    public class WebViewClient : Java.Lang.Object
    {
        public virtual bool ShouldOverrideUrlLoading(WebView view, IWebResourceRequest request) => false;
    }

    public class WebChromeClient : Java.Lang.Object
    {
        public virtual bool OnShowFileChooser(WebView webView, IValueCallback filePathCallback, FileChooserParams fileChooserParams) => false;

        public abstract class FileChooserParams : Java.Lang.Object
        {
        }
    }
}

namespace Android.Webkit
{
    public abstract class WebSettings : Java.Lang.Object
    {
        public bool JavaScriptEnabled { get; set; }
        public bool DomStorageEnabled { get; set; }
        public bool AllowFileAccess { get; set; }
        public RenderPriority Priority { get; private set; }
        public void SetRenderPriority(RenderPriority priority) => Priority = priority;
        public enum RenderPriority { Normal, High, Low }
    }
}
