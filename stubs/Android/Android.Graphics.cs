// Stand-in for Android.Graphics (android.graphics) of Mono.Android: a bitmap holds its size, config and encoded bytes; no pixels are drawn.
using System.IO;
using System.Threading.Tasks;

namespace Android.Graphics
{
    public sealed class Bitmap : Java.Lang.Object
    {
        public enum CompressFormat { Jpeg = 0, Png = 1, Webp = 2 }

        public sealed class Config : Java.Lang.Object
        {
            Config(string name) { Name = name; }
            public string Name { get; }
            public static Config Argb8888 { get; } = new Config("ARGB_8888");
            public static Config Rgb565 { get; } = new Config("RGB_565");
        }

        internal Bitmap(int width, int height, Config config, byte[] data) { Width = width; Height = height; BitmapConfig = config; Data = data; }

        public int Width { get; }
        public int Height { get; }
        public Config BitmapConfig { get; }
        // The encoded image it was decoded from, if any.
        public byte[] Data { get; }

        public Config GetConfig() => BitmapConfig;
        public void Recycle() { }

        public bool Compress(CompressFormat format, int quality, Stream stream)
        {
            var data = Data ?? System.Array.Empty<byte>();
            stream.Write(data, 0, data.Length);
            return true;
        }

        public Task<bool> CompressAsync(CompressFormat format, int quality, Stream stream) => Task.FromResult(Compress(format, quality, stream));

        public static Bitmap CreateBitmap(int width, int height, Config config)
        {
            if (width <= 0 || height <= 0)
                throw new Java.Lang.IllegalArgumentException("width and height must be > 0");
            return new Bitmap(width, height, config, null);
        }

        public static Bitmap CreateBitmap(Bitmap source, int x, int y, int width, int height, Matrix m, bool filter)
            => new Bitmap(m != null && m.Rotation % 180 != 0 ? height : width, m != null && m.Rotation % 180 != 0 ? width : height, source.BitmapConfig, source.Data);

        public static Bitmap CreateScaledBitmap(Bitmap src, int dstWidth, int dstHeight, bool filter) => new Bitmap(dstWidth, dstHeight, src.BitmapConfig, src.Data);
    }

    // Decodes the size from a PNG header; other formats are kept with an unknown (zero) size.
    public static class BitmapFactory
    {
        public class Options : Java.Lang.Object
        {
            public bool InJustDecodeBounds { get; set; }
            public int InSampleSize { get; set; }
            public int OutWidth { get; set; }
            public int OutHeight { get; set; }
            public bool InDither { get; set; }
            public Bitmap.Config InPreferredConfig { get; set; }
        }

        public static Bitmap DecodeByteArray(byte[] data, int offset, int length, Options opts = null)
        {
            if (data == null || length <= 0)
                return null;
            var bytes = new byte[length];
            System.Array.Copy(data, offset, bytes, 0, length);
            int width = 0, height = 0;
            if (length > 24 && bytes[1] == 'P' && bytes[2] == 'N' && bytes[3] == 'G')
            {
                width = (bytes[16] << 24) | (bytes[17] << 16) | (bytes[18] << 8) | bytes[19];
                height = (bytes[20] << 24) | (bytes[21] << 16) | (bytes[22] << 8) | bytes[23];
            }
            if (opts != null)
            {
                opts.OutWidth = width;
                opts.OutHeight = height;
                if (opts.InJustDecodeBounds)
                    return null;
            }
            var sample = opts?.InSampleSize > 1 ? opts.InSampleSize : 1;
            return new Bitmap(width / sample, height / sample, opts?.InPreferredConfig ?? Bitmap.Config.Argb8888, bytes);
        }

        public static Bitmap DecodeStream(Stream stream)
        {
            using var memory = new MemoryStream();
            stream.CopyTo(memory);
            var bytes = memory.ToArray();
            return DecodeByteArray(bytes, 0, bytes.Length);
        }

        public static Bitmap DecodeFile(string pathName, Options opts = null)
        {
            if (!File.Exists(pathName))
                return null;
            var bytes = File.ReadAllBytes(pathName);
            return DecodeByteArray(bytes, 0, bytes.Length, opts);
        }

        public static Task<Bitmap> DecodeFileAsync(string pathName, Options opts = null) => Task.FromResult(DecodeFile(pathName, opts));

        // Resource images are not loaded here.
        public static Bitmap DecodeResource(Android.Content.Res.Resources res, int id) => null;
    }

    public class Canvas : Java.Lang.Object
    {
        public Canvas() { }
        public Canvas(Bitmap bitmap) { Bitmap = bitmap; }
        public Bitmap Bitmap { get; }
        public int Width => Bitmap?.Width ?? 0;
        public int Height => Bitmap?.Height ?? 0;
        public void DrawPaint(Paint paint) { }
        public void DrawLine(float startX, float startY, float stopX, float stopY, Paint paint) { }
        public void DrawCircle(float cx, float cy, float radius, Paint paint) { }
        public void DrawText(string text, float x, float y, Paint paint) { }
        public void DrawBitmap(Bitmap bitmap, float left, float top, Paint paint) { }
        public void DrawBitmap(Bitmap bitmap, Matrix matrix, Paint paint) { }
    }

    public class Paint : Java.Lang.Object
    {
        public enum Align { Left, Center, Right }
        public enum Style { Fill, Stroke }
        public Color Color { get; set; }
        public int Alpha { get; set; } = 255;
        public float StrokeWidth { get; set; }
        public bool AntiAlias { get; set; }
        public float TextSize { get; set; }
        public Align TextAlign { get; set; }
        public void SetStyle(Style style) { }
    }

    public class Point : Java.Lang.Object { }

    public static class PorterDuff
    {
        public enum Mode { Clear, Src, Dst, SrcIn, Screen, Add, Overlay }
    }
    public class RectF : Java.Lang.Object { }
    public class Typeface : Java.Lang.Object
    {
        public static Typeface Default { get; } = new Typeface();
    }

    public class Matrix : Java.Lang.Object
    {
        public float Rotation { get; private set; }
        public bool PostRotate(float degrees) { Rotation += degrees; return true; }
    }

    public class Rect : Java.Lang.Object
    {
        public int Left, Top, Right, Bottom;
        public int Width() => Right - Left;
        public int Height() => Bottom - Top;
    }

    public sealed class Insets : Java.Lang.Object
    {
        public int Left { get; set; }
        public int Top { get; set; }
        public int Right { get; set; }
        public int Bottom { get; set; }
    }

    // An ARGB colour.
    public struct Color
    {
        readonly int argb;
        public Color(int argb) { this.argb = argb; }
        public Color(int r, int g, int b) : this(unchecked((int)0xFF000000) | (r << 16) | (g << 8) | b) { }
        public Color(int r, int g, int b, int a) : this((a << 24) | (r << 16) | (g << 8) | b) { }
        public int ToArgb() => argb;
        public byte A => (byte)(argb >> 24);
        public byte R => (byte)(argb >> 16);
        public byte G => (byte)(argb >> 8);
        public byte B => (byte)argb;
        public static implicit operator int(Color c) => c.argb;
        public static Color Transparent => new Color(0);
        public static Color Black => new Color(unchecked((int)0xFF000000));
        public static Color White => new Color(unchecked((int)0xFFFFFFFF));
        public static Color DarkGray => new Color(unchecked((int)0xFF444444));
        public static Color LightGray => new Color(unchecked((int)0xFFCCCCCC));
        public static Color Red => new Color(unchecked((int)0xFFFF0000));
    }
}

namespace Android.Graphics.Drawables
{
    public abstract class Drawable : Java.Lang.Object
    {
        public void SetColorFilter(Color color, PorterDuff.Mode mode) { }
    }

    // A drawable that stands for an app resource by its id.
    public sealed class ResourceDrawable : Drawable
    {
        public ResourceDrawable(int resourceId) { ResourceId = resourceId; }
        public int ResourceId { get; }
    }

    public sealed class ColorDrawable : Drawable
    {
        public ColorDrawable(Color color) { Color = color; }
        public Color Color { get; }
    }

    public sealed class Icon : Java.Lang.Object
    {
        public Bitmap Bitmap { get; private set; }
        public static Icon CreateWithBitmap(Bitmap bits) => new Icon { Bitmap = bits };
    }

    public class BitmapDrawable : Drawable
    {
        public BitmapDrawable() { }
        public BitmapDrawable(Android.Content.Res.Resources res, Bitmap bitmap) { Bitmap = bitmap; }
        public BitmapDrawable(Bitmap bitmap) { Bitmap = bitmap; }
        public Bitmap Bitmap { get; protected set; }
    }
}
