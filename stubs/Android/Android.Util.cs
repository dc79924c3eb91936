// Stand-in for Android.Util (android.util) of Mono.Android.
using Android.Runtime;

namespace Android.Util
{
    public interface IAttributeSet : IJavaObject { }
    public class SparseArray : Java.Lang.Object { }

    public class DisplayMetrics : Java.Lang.Object
    {
        public float Density { get; set; } = 1f;
        public int WidthPixels { get; set; } = 1080;
        public int HeightPixels { get; set; } = 1920;
    }
}
