// Stand-in for Android.Graphics (android.graphics) of Mono.Android.
namespace Android.Graphics
{
    public sealed class Bitmap : Java.Lang.Object
    {
        public enum CompressFormat { Jpeg = 0, Png = 1, Webp = 2 }
    }
    public class Canvas : Java.Lang.Object { }
    public class Paint : Java.Lang.Object { }
    public class Point : Java.Lang.Object { }
    public class RectF : Java.Lang.Object { }
    public class Typeface : Java.Lang.Object { }
    public class Matrix : Java.Lang.Object { }

    public static class BitmapFactory
    {
        public class Options : Java.Lang.Object
        {
            public bool InJustDecodeBounds { get; set; }
            public int InSampleSize { get; set; }
            public int OutWidth { get; set; }
            public int OutHeight { get; set; }
        }
    }

    // An ARGB colour.
    public struct Color
    {
        readonly int argb;
        public Color(int argb) { this.argb = argb; }
        public Color(int r, int g, int b) : this(unchecked((int)0xFF000000) | (r << 16) | (g << 8) | b) { }
        public Color(int r, int g, int b, int a) : this((a << 24) | (r << 16) | (g << 8) | b) { }
        public int ToArgb() => argb;
        public static implicit operator int(Color c) => c.argb;
        public static Color Transparent => new Color(0);
        public static Color Black => new Color(unchecked((int)0xFF000000));
        public static Color White => new Color(unchecked((int)0xFFFFFFFF));
        public static Color DarkGray => new Color(unchecked((int)0xFF444444));
        public static Color ParseColor(string colorString) => new Color(unchecked((int)System.Convert.ToUInt32(colorString.TrimStart('#').PadLeft(8, 'F'), 16)));
    }
}

namespace Android.Graphics.Drawables
{
    public abstract class Drawable : Java.Lang.Object { }

    public class BitmapDrawable : Drawable
    {
        public BitmapDrawable() { }
        public BitmapDrawable(Android.Content.Res.Resources res, Bitmap bitmap) { Bitmap = bitmap; }
        public Bitmap Bitmap { get; protected set; }
    }
}
