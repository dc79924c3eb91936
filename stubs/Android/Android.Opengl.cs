// Stand-in for Android.Opengl (android.opengl) of Mono.Android.
namespace Android.Opengl
{
    public static class EGL14
    {
    }
}
