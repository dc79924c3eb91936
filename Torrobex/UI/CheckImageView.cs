/*
 * An image view that shows a check icon in white and holo blue dark, sized to the view's own width
 * and cropped to a circle with a white border. Each layout pass calls SetCheck, which gives
 * FFImageLoading a stream factory. CheckStream renders the icon to a bitmap, encodes it as PNG and
 * returns the bytes in a task that is already completed.
 */
using Android.Content;
using Android.Graphics;
using Android.Util;
using Android.Widget;
using Torrobex.Common;
using FFImageLoading;
using FFImageLoading.Transformations;
using System.Threading;
using Com.Elretia.Typeface;
using System.Threading.Tasks;
using System.IO;

namespace Torrobex.UI
{
    /// <summary>
    /// The Java-side name under which layouts can declare this view.
    /// </summary>
    [global::Android.Runtime.Register("garrilin.CheckImageView")]
    internal class CheckImageView : ImageView
    {
        /// <summary>
        /// Size comes from the current bounds: a view 100 px wide gives a 100 px icon with 20 px
        /// padding. The cancellation token is not consulted.
        /// </summary>
        private Task<Stream> CheckStream(CancellationToken arg)
        {
            int newSize = Right - Left;
            Com.Elretia.Iconics.IconicsDrawable drawable = IconHelper.Drawable(Context, FontAwesome.Icon.FawCheck, 0, 
                Android.Resource.Color.White, Android.Resource.Color.HoloBlueDark);
            drawable.SizeXPx = newSize;
            drawable.SizeYPx = newSize;
            drawable.PaddingPx = newSize / 5;
            Bitmap bmp = drawable.ToBitmap();
            byte[] buffer;
            using (MemoryStream stream = new MemoryStream())
            {
                // The quality argument is ignored for PNG, because PNG is lossless.
                bmp.Compress(Bitmap.CompressFormat.Png, 100, stream);
                buffer = stream.ToArray();
            }

            // The bytes are ready synchronously, so the task is completed before it is returned. A
            // new MemoryStream wraps the copied buffer because the encoding stream has already
            // been disposed.
            System.Threading.Tasks.TaskCompletionSource<Stream> taskCompletionSource = new TaskCompletionSource<Stream>();
            taskCompletionSource.TrySetResult(new MemoryStream(buffer));
            return taskCompletionSource.Task;
        }

        private void SetCheck()
        {
            try
            {
                ImageFileUIHelper ifUIHelper = new ImageFileUIHelper(Context);
                // Any exception thrown while starting the load is swallowed, leaving the view's
                // current image in place.
                ImageService.Instance.LoadStream(CheckStream)
                    .Transform(new CircleTransformation(ifUIHelper.DPToPixel(10), "FFFFFF"))
                    .Into(this);
            }
            catch
            {
            }
        }

        public CheckImageView(Context context) : base(context)
        {
        }

        public CheckImageView(Context context, IAttributeSet attrs) : base(context, attrs)
        {
        }

        public CheckImageView(Context context, IAttributeSet attrs, int defStyle) : base(context, attrs, defStyle)
        {
        }


        /// <summary>
        /// Regenerates the icon before the base layout on every pass, so the new width is picked
        /// up.
        /// </summary>
        protected override void OnLayout(bool changed, int left, int top, int right, int bottom)
        {
            SetCheck();
            base.OnLayout(changed, left, top, right, bottom);
        }
    }
}
