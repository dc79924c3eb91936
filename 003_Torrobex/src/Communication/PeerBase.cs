using System.Collections.Generic;
using Org.Webrtc;

namespace Torrobex.Communication
{
    /// <summary>
    /// One WebRTC connection to a friend (or a desktop client), set up by the handshake messages
    /// that RtcClient passes on.
    /// </summary>
    internal abstract class PeerBase : IPeer
    {
        protected readonly PeerConnectionFactory factory;
        protected readonly List<PeerConnection.IceServer> iceServers;

        protected PeerBase(PeerUsers users, PeerConnectionFactory factory, List<PeerConnection.IceServer> iceServers, PeerType type, bool web)
        {
            Users = users;
            this.factory = factory;
            this.iceServers = iceServers;
            Type = type;
            Web = web;
        }

        public bool Web { get; }

        public PeerType Type { get; }

        public PeerUsers Users { get; }

        internal bool IsConnected { get; private protected set; }

        /// <summary>
        /// No WebRTC engine runs on this host, so a handshake never opens a connection.
        /// </summary>
        internal virtual void HandleHandshake(RtcMessage message)
        {
        }

        public virtual void Dispose()
        {
            IsConnected = false;
        }
    }
}
