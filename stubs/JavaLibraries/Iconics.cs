// Stand-in for the Iconics core library (com.elretia.iconics) that the icon font bindings plug into, and for
// the Java side of their icon enums.
using System;
using System.Collections.Generic;
using System.Linq;
using System.Reflection;
using Android.Runtime;
using Java.Interop;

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
        // The glyph it draws: the icon's character.
        public char Character => Icon == null ? '\0' : (char)JavaVM.Call(JavaVM.Deref(Icon.Handle), "getCharacter", "()C");
        public int SizeXPx { get; set; }
        public int SizeYPx { get; set; }
        public int PaddingPx { get; set; }
        public Android.Content.Res.ColorStateList ColorList { get; set; }
        public Android.Content.Res.ColorStateList BackgroundColorList { get; set; }
        public Android.Graphics.Bitmap ToBitmap() => Android.Graphics.Bitmap.CreateBitmap(SizeXPx > 0 ? SizeXPx : 24, SizeYPx > 0 ? SizeYPx : 24, Android.Graphics.Bitmap.Config.Argb8888);
    }
}

namespace JavaSide.com.elretia.iconics.typeface
{
    // An icon font's icon, a constant of the font's Java enum: its name and its glyph. The constants are the fields that the
    // binding declares; the font file that maps them to glyphs can't be had, so the glyphs are the private use area's code
    // points (from U+E000) in the constants' name order.
    public abstract class FontIcon<TSelf> where TSelf : FontIcon<TSelf>, new()
    {
        static readonly Dictionary<string, TSelf> constants = new Dictionary<string, TSelf>();
        static string[] names;
        string constant;
        int index;

        static string[] Names => names ??= JavaVM.DeclaredFields(typeof(TSelf).GetCustomAttribute<JavaClassAttribute>().Name);

        public static TSelf valueOf(string name)
        {
            lock (constants)
            {
                if (constants.TryGetValue(name, out var icon))
                    return icon;
                int i = Array.IndexOf(Names, name);
                if (i < 0)
                    throw new Java.Lang.IllegalArgumentException("No enum constant " + typeof(TSelf).Name + "." + name);
                return constants[name] = new TSelf { constant = name, index = i };
            }
        }

        public static TSelf[] values() => Names.Select(valueOf).ToArray();

        public string name() => constant;
        public int ordinal() => index;
        public char getCharacter() => (char)(0xE000 + index);
        public string getFormattedName() => "{" + constant + "}";
    }

    [JavaClass("com/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon")]
    public sealed class FontAwesomeIcon : FontIcon<FontAwesomeIcon> { }

    [JavaClass("com/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon")]
    public sealed class FontAwesomeRegularIcon : FontIcon<FontAwesomeRegularIcon> { }

    [JavaClass("com/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon")]
    public sealed class GoogleMaterialIcon : FontIcon<GoogleMaterialIcon> { }

    [JavaClass("com/elretia/iconics/typeface/library/ionicons/Ionicons$Icon")]
    public sealed class IoniconsIcon : FontIcon<IoniconsIcon> { }
}
