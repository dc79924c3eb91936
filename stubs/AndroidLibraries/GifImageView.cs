// Stand-in for GifImageView (Com.Felipecsl.Gifimageview.Library): the view holds the GIF bytes.
using System;
using Android.Content;
using Android.Runtime;

namespace Com.Felipecsl.Gifimageview.Library
{
    public class GifImageView : Android.Widget.ImageView
    {
        public GifImageView(Context context) : base(context) { }
        public GifImageView(Context context, Android.Util.IAttributeSet attrs) : base(context, attrs) { }
        public GifImageView(IntPtr javaReference, JniHandleOwnership transfer) : base(javaReference, transfer) { }
        public byte[] Bytes { get; private set; }
        // The logical screen size from the GIF header.
        public int GifWidth => Bytes?.Length >= 10 ? Bytes[6] | (Bytes[7] << 8) : 0;
        public int GifHeight => Bytes?.Length >= 10 ? Bytes[8] | (Bytes[9] << 8) : 0;
        public void SetBytes(byte[] bytes) => Bytes = bytes;
        public void StartAnimation() { }
        public void StopAnimation() { }
        public void Clear() => Bytes = null;
    }
}
