// Stand-in for Android.Content (android.content) of Mono.Android.
using Android.Runtime;

namespace Android.Content
{
    public abstract class Context : Java.Lang.Object { }

    public interface IDialogInterface : IJavaObject { }
}
