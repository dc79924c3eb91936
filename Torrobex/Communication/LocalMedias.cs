using System;
using Org.Webrtc;

namespace Torrobex.Communication
{
    /// <summary>
    /// The local stream of a call with its sources, tracks and camera capturer; video parts stay
    /// null for a voice call.
    /// </summary>
    internal class LocalMedias : IDisposable
    {
        internal MediaStream Stream { get; set; }
        internal VideoSource VideoSource { get; set; }
        internal VideoTrack VideoTrack { get; set; }
        internal SurfaceTextureHelper TextureHelper { get; set; }
        internal ICameraVideoCapturer VideoCapturerer { get; set; }
        internal AudioSource AudioSource { get; set; }
        internal AudioTrack AudioTrack { get; set; }

        /// <summary>
        /// The camera stops before the tracks and sources it feeds are released.
        /// </summary>
        public void Dispose()
        {
            VideoCapturerer?.StopCapture();
            VideoCapturerer?.Dispose();
            VideoTrack?.Dispose();
            VideoSource?.Dispose();
            TextureHelper?.Dispose();
            AudioTrack?.Dispose();
            AudioSource?.Dispose();
            Stream?.Dispose();
        }
    }
}
