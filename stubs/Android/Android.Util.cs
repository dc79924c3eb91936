// Stand-in for Android.Util (android.util) of Mono.Android.
using Android.Runtime;

namespace Android.Util
{
    public interface IAttributeSet : IJavaObject
    {
        float GetAttributeFloatValue(string @namespace, string attribute, float defaultValue);
    }
    public class SparseArray : Java.Lang.Object { }

    public class TypedValue : Java.Lang.Object
    {
        public DataType Type { get; set; }
        public int Data { get; set; }
        public int ResourceId { get; set; }
        public static int ComplexToDimensionPixelSize(int data, DisplayMetrics metrics) => data;
    }

    public enum DataType { Null = 0, Reference = 1, Dimension = 5, FirstColorInt = 28, LastColorInt = 31 }

    public class DisplayMetrics : Java.Lang.Object
    {
        public float Density { get; set; } = 1f;
        public int WidthPixels { get; set; } = 1080;
        public int HeightPixels { get; set; } = 1920;
    }
}
