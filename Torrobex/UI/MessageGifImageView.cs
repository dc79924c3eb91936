/*
 * A GIF view that stops its animation whenever it is detached from the window.
 */
using Android.Content;
using Android.Runtime;
using Android.Util;

namespace Torrobex.UI
{
    /// <summary>
    /// Registers the class with Java under this name, so Java code and layout XML can refer to it.
    /// </summary>
    [Register("peerem.MessageGifImageView")]
    internal class MessageGifImageView : Com.Felipecsl.Gifimageview.Library.GifImageView
    {
        public MessageGifImageView(Context p0) : base(p0)
        {
        }
        public MessageGifImageView(Context p0, IAttributeSet p1) : base(p0, p1)
        {
        }
        /// <summary>
        /// The Xamarin runtime calls this constructor when it wraps an existing Java instance.
        /// </summary>
        public MessageGifImageView(nint javaReference, Android.Runtime.JniHandleOwnership transfer) : base(javaReference, transfer)
        {
        }
        protected override void OnDetachedFromWindow()
        {
            // The animation is stopped before the base class handles the detach.
            StopAnimation();
            base.OnDetachedFromWindow();
        }
    }
}
