// Stand-in for Android.Net (android.net) of Mono.Android.
using System;

namespace Android.Net
{
    // A parsed URI string.
    public abstract class Uri : Java.Lang.Object, Android.OS.IParcelable
    {
        sealed class StringUri : Uri
        {
            public StringUri(string s) { text = s; }
        }

        string text;

        public static Uri Parse(string uriString) => new StringUri(uriString);
        public static Uri FromFile(Java.IO.File file) => new StringUri("file://" + file.AbsolutePath);
        public static string Decode(string s) => s == null ? null : System.Uri.UnescapeDataString(s);
        public static string Encode(string s) => s == null ? null : System.Uri.EscapeDataString(s);

        System.Uri Parsed => System.Uri.TryCreate(text, UriKind.Absolute, out var u) ? u : null;
        public string Scheme => Parsed?.Scheme;
        public string Host => Parsed?.Host;
        public string Path => Parsed != null ? System.Uri.UnescapeDataString(Parsed.AbsolutePath) : text;
        public string LastPathSegment => Path?.TrimEnd('/').Split('/')[^1];
        public override string ToString() => text;
    }
}

namespace Android.Net
{
    public partial class ConnectivityManager : Java.Lang.Object
    {
        public NetworkInfo ActiveNetworkInfo { get; set; } = new NetworkInfo();
    }

    public class NetworkInfo : Java.Lang.Object
    {
        public bool IsRoaming { get; set; }
    }
}

namespace Android.Net.Wifi
{
    public class WifiManager : Java.Lang.Object
    {
        public WifiLock CreateWifiLock(Android.Net.WifiMode lockType, string tag) => new WifiLock();

        public class WifiLock : Java.Lang.Object
        {
            public bool IsHeld { get; private set; }
            public void Acquire() => IsHeld = true;
            public void Release() => IsHeld = false;
        }
    }
}

namespace Android.Net
{
    public enum WifiMode { Full = 1, FullHighPerf = 3 }
}

namespace Android.Net
{
    // For the main screen's warnings: the data saver's state, as the host sets it.
    public partial class ConnectivityManager
    {
        public RestrictBackgroundStatus RestrictBackgroundStatus { get; set; } = RestrictBackgroundStatus.Disabled;
    }

    public enum RestrictBackgroundStatus { Disabled = 1, Enabled = 3 }
}
