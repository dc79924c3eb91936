// Stand-in for Android.Graphics (android.graphics) of Mono.Android.
namespace Android.Graphics
{
    public sealed class Bitmap : Java.Lang.Object { }
    public class Canvas : Java.Lang.Object { }
    public class Paint : Java.Lang.Object { }
    public class Point : Java.Lang.Object { }
    public class RectF : Java.Lang.Object { }
    public class Typeface : Java.Lang.Object { }
}

namespace Android.Graphics.Drawables
{
    public abstract class Drawable : Java.Lang.Object { }
}
