using Org.Webrtc;

namespace Torrobex.Communication
{
    /// <summary>
    /// The local stream of a call with its sources and tracks; video parts stay null for a voice call.
    /// </summary>
    internal class LocalMedias
    {
        internal MediaStream Stream { get; set; }
        internal VideoSource VideoSource { get; set; }
        internal VideoTrack VideoTrack { get; set; }
        internal SurfaceTextureHelper TextureHelper { get; set; }
        internal AudioSource AudioSource { get; set; }
        internal AudioTrack AudioTrack { get; set; }
    }
}
