// Stand-in for Android.Util (android.util) of Mono.Android.
using Android.Runtime;

namespace Android.Util
{
    public interface IAttributeSet : IJavaObject { }
    public class SparseArray : Java.Lang.Object { }
}
