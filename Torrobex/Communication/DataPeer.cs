using System.Collections.Generic;
using System.Text;
using System.Threading.Tasks;
using Java.Nio;
using Org.Webrtc;

namespace Torrobex.Communication
{
    /// <summary>
    /// A data channel peer; what arrives on it goes to its DataHandler.
    /// </summary>
    internal class DataPeer : PeerBase, IDataPeer, DataChannel.IObserver
    {
        private DataChannel channel;

        internal DataPeer(PeerUsers users, PeerConnectionFactory factory, List<PeerConnection.IceServer> iceServers, bool canReconnect, bool control, bool web)
            : base(users, factory, iceServers, control ? PeerType.Control : PeerType.Data, web)
        {
            CanReconnect = canReconnect;
            Handler = new DataHandler(this, control, web);
        }

        internal bool CanReconnect { get; }

        internal DataHandler Handler { get; }

        protected override void CreateChannels()
        {
            OnDataChannel(connection.CreateDataChannel(Users.ToString(), new DataChannel.Init()));
        }

        public override void OnDataChannel(DataChannel dataChannel)
        {
            channel = dataChannel;
            channel.RegisterObserver(this);
        }

        public void OnStateChange()
        {
            if (channel.InvokeState() == DataChannel.State.Open)
            {
                IsConnected = true;
                Handler.HandleConnected();
            }
            else if (channel.InvokeState() == DataChannel.State.Closed && IsConnected)
            {
                IsConnected = false;
                Handler.HandleDisconnected(CanReconnect);
            }
        }

        public void OnMessage(DataChannel.Buffer buffer)
        {
            var bytes = new byte[buffer.Data.Remaining()];
            buffer.Data.Get(bytes);
            Handler.HandleMessage(Encoding.UTF8.GetString(bytes));
        }

        /// <summary>
        /// False while the channel is not open; callers then drop the peer. Long messages go in
        /// the chunks DataHelper cuts them into.
        /// </summary>
        public Task<bool> SendMessage(RtcDataType DataType, object SendDatas)
        {
            var sent = IsConnected;
            if (sent)
            {
                foreach (var message in Handler.Helper.GetSendMessages(DataType, SendDatas))
                    foreach (var part in Handler.Helper.GetSendQueue(message))
                        sent &= channel.Send(new DataChannel.Buffer(ByteBuffer.Wrap(Encoding.UTF8.GetBytes(part)), false));
            }
            return Task.FromResult(sent);
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing)
                Handler.Dispose();
            base.Dispose(disposing);
        }
    }
}
