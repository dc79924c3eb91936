// Stand-in for PhotoView (ImageViews.Photo), the zoomable image view.
using Android.Content;

namespace ImageViews.Photo
{
    public class PhotoView : Android.Widget.ImageView
    {
        public PhotoView(Context context) : base(context) { }
        public PhotoView(Context context, Android.Util.IAttributeSet attrs) : base(context, attrs) { }
        public event System.EventHandler<PhotoTapEventArgs> PhotoTap;
        public void Tap(float x, float y) => PhotoTap?.Invoke(this, new PhotoTapEventArgs(this, x, y));

        public class PhotoTapEventArgs : System.EventArgs
        {
            public PhotoTapEventArgs(Android.Widget.ImageView view, float x, float y) { View = view; X = x; Y = y; }
            public Android.Widget.ImageView View { get; }
            public float X { get; }
            public float Y { get; }
        }
    }
}
