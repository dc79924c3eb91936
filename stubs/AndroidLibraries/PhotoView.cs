// Stand-in for PhotoView (ImageViews.Photo), the zoomable image view.
using Android.Content;

namespace ImageViews.Photo
{
    public class PhotoView : Android.Widget.ImageView
    {
        public PhotoView(Context context) : base(context) { }
        public PhotoView(Context context, Android.Util.IAttributeSet attrs) : base(context, attrs) { }
    }
}
