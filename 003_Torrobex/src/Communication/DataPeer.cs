using System.Collections.Generic;
using System.Threading.Tasks;
using Org.Webrtc;

namespace Torrobex.Communication
{
    /// <summary>
    /// A data channel peer; what arrives on it goes to its DataHandler.
    /// </summary>
    internal class DataPeer : PeerBase, IDataPeer
    {
        internal DataPeer(PeerUsers users, PeerConnectionFactory factory, List<PeerConnection.IceServer> iceServers, bool canReconnect, bool control, bool web)
            : base(users, factory, iceServers, control ? PeerType.Control : PeerType.Data, web)
        {
            CanReconnect = canReconnect;
            Handler = new DataHandler(this, control, web);
        }

        internal bool CanReconnect { get; }

        internal DataHandler Handler { get; }

        /// <summary>
        /// False while the channel is not open; callers then drop the peer.
        /// </summary>
        public Task<bool> SendMessage(RtcDataType DataType, object SendDatas)
        {
            return Task.FromResult(false);
        }

        public override void Dispose()
        {
            Handler.Dispose();
            base.Dispose();
        }
    }
}
