/*
 * Forwards WebRTC call events for a user pair to the single registered video listener. Each event
 * is passed on only when Video is set and a comm for these users is registered, active or not;
 * otherwise it is dropped silently. Video is replaced by assignment, so only the latest listener
 * receives events.
 */
using Torrobex.Communication;

using Org.Webrtc;

namespace Torrobex.Shared
{
    internal static class VideoHelper
    {
        internal static IVideoListener Video { get; set; }
        /// <summary>
        /// Null when no video listener is set.
        /// </summary>
        internal static MediaStream LocalStream { get { return Video?.LocalStream; } }

        internal static void OnCallNotSupported(PeerUsers users, bool videoEnabled)
        {
            if (Video != null && CommHelper.IsCommVisible(users, string.Empty, true))
            {
                Video.OnCallNotSupported(videoEnabled);
            }
        }

        /// <summary>
        /// OnIsInCall, OnReconnect, OnIsRejectedCall, OnConnected and OnCloseConnection below
        /// follow the same gate and pass no arguments to the listener.
        /// </summary>
        internal static void OnIsInCall(PeerUsers users)
        {
            if (Video != null && CommHelper.IsCommVisible(users, string.Empty, true))
            {
                Video.OnIsInCall();
            }
        }

        internal static void OnReconnect(PeerUsers users)
        {
            if (Video != null && CommHelper.IsCommVisible(users, string.Empty, true))
            {
                Video.OnReconnect();
            }
        }

        internal static void OnIsRejectedCall(PeerUsers users)
        {
            if (Video != null && CommHelper.IsCommVisible(users, string.Empty, true))
            {
                Video.OnIsRejectedCall();
            }
        }

        internal static void OnConnected(PeerUsers users)
        {
            if (Video != null && CommHelper.IsCommVisible(users, string.Empty, true))
            {
                Video.OnConnected();
            }
        }

        internal static void OnCloseConnection(PeerUsers users)
        {
            if (Video != null && CommHelper.IsCommVisible(users, string.Empty, true))
            {
                Video.OnCloseConnection();
            }
        }

        internal static void OnToggleRemoteVideo(PeerUsers users, bool videoEnabled)
        {
            if (Video != null && CommHelper.IsCommVisible(users, string.Empty, true))
            {
                Video.OnToggleRemoteVideo(videoEnabled);
            }
        }

        /// <summary>
        /// The users argument only decides whether the event is delivered; the listener itself
        /// receives only the stream.
        /// </summary>
        internal static void OnAddRemoteStream(PeerUsers users, MediaStream remoteStream)
        {
            if (Video != null && CommHelper.IsCommVisible(users, string.Empty, true))
            {
                Video.OnAddRemoteStream(remoteStream);
            }
        }

        /// <summary>
        /// Passes both the stream and the removed track on unchanged.
        /// </summary>
        internal static void OnRemoveRemoteStream(PeerUsers users, MediaStream remoteStream, MediaStreamTrack track)
        {
            if (Video != null && CommHelper.IsCommVisible(users, string.Empty, true))
            {
                Video.OnRemoveRemoteStream(remoteStream, track);
            }
        }
    }
}
