// Stand-in for AndroidX.Lifecycle (androidx.lifecycle) of the AndroidX bindings.
namespace AndroidX.Lifecycle
{
    public interface ILifecycleOwner : Android.Runtime.IJavaObject { }
}
