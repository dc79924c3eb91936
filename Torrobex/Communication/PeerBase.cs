using System.Collections.Generic;
using Torrobex.Json;
using Torrobex.Logs;
using Torrobex.Shared;
using Org.Webrtc;

namespace Torrobex.Communication
{
    /// <summary>
    /// One WebRTC connection to a friend (or a desktop client), set up by the handshake messages
    /// that RtcClient passes on: the side that gets Connect offers, the other answers, and both
    /// hand their candidates over the server.
    /// </summary>
    internal abstract class PeerBase : Java.Lang.Object, IPeer, PeerConnection.IObserver, ISdpObserver
    {
        private const string TAG = "PeerBase";

        protected readonly PeerConnectionFactory factory;
        protected readonly List<PeerConnection.IceServer> iceServers;
        protected PeerConnection connection;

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

        internal virtual void HandleHandshake(RtcMessage message)
        {
            switch (message.Type)
            {
                case RtcType.Connect:
                    connection ??= factory.CreatePeerConnection(iceServers, this);
                    CreateChannels();
                    connection.CreateOffer(this, Globals.Client.Rtc.GetConstraints(Type));
                    break;
                case RtcType.Offer:
                case RtcType.Answer:
                    var sdp = JsonHelper.ConvertToObject<SdpPayload>(message.Payload);
                    connection ??= factory.CreatePeerConnection(iceServers, this);
                    connection.SetRemoteDescription(this, new SessionDescription(SessionDescription.SdpType.FromCanonicalForm(sdp.Type), sdp.Sdp));
                    if (message.Type == RtcType.Offer)
                        connection.CreateAnswer(this, Globals.Client.Rtc.GetConstraints(Type));
                    break;
                case RtcType.AddCandidate:
                    var ice = JsonHelper.ConvertToObject<IcePayload>(message.Payload);
                    connection?.AddIceCandidate(new IceCandidate(ice.Id, ice.Label, ice.Candidate));
                    break;
            }
        }

        /// <summary>
        /// The offering side opens its channels before the offer names them.
        /// </summary>
        protected virtual void CreateChannels()
        {
        }

        private async void Signal(RtcType type, object payload)
        {
            await Globals.Client.Rtc.SendSignalMessage(Users.FriendId, Users.UserId, type, Type, Web ? TargetTypes.Web : TargetTypes.App, payload, false).ConfigureAwait(false);
        }

        public void OnCreateSuccess(SessionDescription sdp)
        {
            connection.SetLocalDescription(this, sdp);
            Signal(sdp.Type == SessionDescription.SdpType.Offer ? RtcType.Offer : RtcType.Answer, new SdpPayload { Sdp = sdp.Description, Type = sdp.Type.CanonicalForm() });
        }

        public void OnSetSuccess()
        {
        }

        public void OnCreateFailure(string error) => LogHelper.Debug(TAG, $"OnCreateFailure {Users}: {error}");

        public void OnSetFailure(string error) => LogHelper.Debug(TAG, $"OnSetFailure {Users}: {error}");

        public void OnIceCandidate(IceCandidate candidate)
        {
            Signal(RtcType.AddCandidate, new IcePayload { Id = candidate.SdpMid, Label = candidate.SdpMLineIndex, Candidate = candidate.Sdp });
        }

        public virtual void OnDataChannel(DataChannel dataChannel)
        {
        }

        public virtual void OnAddStream(MediaStream stream)
        {
        }

        public virtual void OnIceConnectionChange(PeerConnection.IceConnectionState newState)
        {
        }

        protected override void Dispose(bool disposing)
        {
            IsConnected = false;
            connection?.Close();
            connection = null;
            base.Dispose(disposing);
        }
    }
}
