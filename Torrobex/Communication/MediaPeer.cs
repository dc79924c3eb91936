using System.Collections.Generic;
using Torrobex.Shared;
using Org.Webrtc;

namespace Torrobex.Communication
{
    /// <summary>
    /// A call's audio and video peer: the call screen's local stream goes on the connection, and
    /// the remote stream and the connection's state go to VideoHelper.
    /// </summary>
    internal class MediaPeer : PeerBase
    {
        private bool streamAdded;

        internal MediaPeer(PeerUsers users, PeerConnectionFactory factory, List<PeerConnection.IceServer> iceServers, bool web)
            : base(users, factory, iceServers, PeerType.Media, web)
        {
        }

        /// <summary>
        /// The local stream is added before the offer or the answer describes the connection.
        /// </summary>
        internal override void HandleHandshake(RtcMessage message)
        {
            if (message.Type == RtcType.Connect || message.Type == RtcType.Offer)
            {
                connection ??= factory.CreatePeerConnection(iceServers, this);
                var localStream = VideoHelper.LocalStream;
                if (!streamAdded && localStream != null)
                    streamAdded = connection.AddStream(localStream);
            }
            base.HandleHandshake(message);
        }

        public override void OnAddStream(MediaStream stream)
        {
            VideoHelper.OnAddRemoteStream(Users, stream);
        }

        public override void OnIceConnectionChange(PeerConnection.IceConnectionState newState)
        {
            if (newState == PeerConnection.IceConnectionState.Connected)
            {
                IsConnected = true;
                VideoHelper.OnConnected(Users);
            }
            else if ((newState == PeerConnection.IceConnectionState.Disconnected || newState == PeerConnection.IceConnectionState.Failed
                || newState == PeerConnection.IceConnectionState.Closed) && IsConnected)
            {
                IsConnected = false;
                VideoHelper.OnCloseConnection(Users);
            }
        }
    }
}
