// Stand-in for Android.Opengl (android.opengl) of Mono.Android: there is no GL here, so no config is ever found.
namespace Android.Opengl
{
    public class EGLDisplay : Java.Lang.Object { }
    public class EGLConfig : Java.Lang.Object { }
    public class EGLSurface : Java.Lang.Object { }
    public class EGLContext : Java.Lang.Object { }

    public static class EGL14
    {
        public const int EglDefaultDisplay = 0;
        public const int EglColorBufferType = 0x303F, EglRgbBuffer = 0x308E, EglLevel = 0x3029, EglRenderableType = 0x3040,
            EglOpenglEs2Bit = 4, EglSurfaceType = 0x3033, EglPbufferBit = 1, EglNone = 0x3038, EglWidth = 0x3057, EglHeight = 0x3056,
            EglContextClientVersion = 0x3098;
        public static EGLContext EglNoContext { get; } = new EGLContext();
        public static EGLSurface EglNoSurface { get; } = new EGLSurface();
        public static EGLDisplay EglGetDisplay(int displayId) => new EGLDisplay();
        public static bool EglInitialize(EGLDisplay dpy, int[] major, int majorOffset, int[] minor, int minorOffset) => false;
        public static bool EglChooseConfig(EGLDisplay dpy, int[] attribList, int attribListOffset, EGLConfig[] configs, int configsOffset, int configSize, int[] numConfig, int numConfigOffset) => false;
        public static EGLSurface EglCreatePbufferSurface(EGLDisplay dpy, EGLConfig config, int[] attribList, int offset) => new EGLSurface();
        public static EGLContext EglCreateContext(EGLDisplay dpy, EGLConfig config, EGLContext shareContext, int[] attribList, int offset) => new EGLContext();
        public static bool EglMakeCurrent(EGLDisplay dpy, EGLSurface draw, EGLSurface read, EGLContext ctx) => false;
        public static bool EglDestroySurface(EGLDisplay dpy, EGLSurface surface) => true;
        public static bool EglDestroyContext(EGLDisplay dpy, EGLContext ctx) => true;
        public static bool EglTerminate(EGLDisplay dpy) => true;
    }

    public static class GLES20
    {
        public const int GlMaxTextureSize = 0x0D33;
        public static void GlGetIntegerv(int pname, int[] @params, int offset) { }
    }
}
