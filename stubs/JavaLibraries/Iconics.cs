// Stand-in for the Iconics core library (com.elretia.iconics) that the icon font bindings 006, 007, 008 plug into.
using Android.Runtime;

namespace Com.Elretia.Iconics.Typeface
{
    public interface ITypeface : IJavaObject { }

    public interface IIcon : IJavaObject { }
}

namespace Com.Elretia.Iconics
{
    public class IconicsDrawable : Android.Graphics.Drawables.Drawable { }
}
