using Android.Content;
using Android.Util;
using Org.Webrtc;
using Torrobex.Communication;

namespace Torrobex.UI
{
    /// <summary>
    /// A video view that remembers which stream it shows.
    /// </summary>
    internal class VideoRenderer : SurfaceViewRenderer
    {
        internal VideoRenderer(Context context, IAttributeSet attrs) : base(context, attrs)
        {
        }

        internal VideoMode Mode { get; set; }
    }
}

namespace Torrobex.UI
{
    /// <summary>
    /// The renderer that fills the call screen.
    /// </summary>
    internal class FullRenderer : VideoRenderer
    {
        public FullRenderer(Context context, IAttributeSet attrs) : base(context, attrs)
        {
        }

        /// <summary>
        /// Back to the unzoomed, centred picture.
        /// </summary>
        internal void ResetZoom()
        {
            ScaleX = ScaleY = 1;
            TranslationX = TranslationY = 0;
        }
    }

    /// <summary>
    /// A small renderer over the call screen.
    /// </summary>
    internal class SmallRenderer : VideoRenderer
    {
        public SmallRenderer(Context context, IAttributeSet attrs) : base(context, attrs)
        {
        }

        internal void SetScreenDimensions(Common.NavigationBarPositions orientation, Common.Dimension display)
        {
        }
    }
}
