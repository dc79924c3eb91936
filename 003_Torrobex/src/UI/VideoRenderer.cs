using Android.Content;
using Android.Util;
using Org.Webrtc;

namespace Torrobex.UI
{
    /// <summary>
    /// What a renderer shows: nothing, the local camera, a friend's video or a shared screen.
    /// </summary>
    internal enum VideoMode { None, Local, Remote, Share }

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
