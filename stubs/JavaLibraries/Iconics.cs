// Stand-in for the Iconics core library (com.elretia.iconics) that the icon font bindings 006, 007, 008 plug into.
using Android.Runtime;

namespace Com.Elretia.Iconics.Typeface
{
    public interface ITypeface : IJavaObject { }

    public interface IIcon : IJavaObject { }
}

namespace Com.Elretia.Iconics
{
    // An icon drawable holds its icon, size and colours; ToBitmap gives a bitmap of that size.
    public class IconicsDrawable : Android.Graphics.Drawables.Drawable
    {
        public IconicsDrawable() { }
        public IconicsDrawable(Android.Content.Context context, Typeface.IIcon icon) { Icon = icon; }
        public Typeface.IIcon Icon { get; }
        public int SizeXPx { get; set; }
        public int SizeYPx { get; set; }
        public int PaddingPx { get; set; }
        public Android.Content.Res.ColorStateList ColorList { get; set; }
        public Android.Content.Res.ColorStateList BackgroundColorList { get; set; }
        public Android.Graphics.Bitmap ToBitmap() => Android.Graphics.Bitmap.CreateBitmap(SizeXPx > 0 ? SizeXPx : 24, SizeYPx > 0 ? SizeYPx : 24, Android.Graphics.Bitmap.Config.Argb8888);
    }
}
