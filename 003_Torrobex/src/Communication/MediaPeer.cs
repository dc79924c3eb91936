using System.Collections.Generic;
using Org.Webrtc;

namespace Torrobex.Communication
{
    /// <summary>
    /// A call's audio and video peer.
    /// </summary>
    internal class MediaPeer : PeerBase
    {
        internal MediaPeer(PeerUsers users, PeerConnectionFactory factory, List<PeerConnection.IceServer> iceServers, bool web)
            : base(users, factory, iceServers, PeerType.Media, web)
        {
        }
    }
}
