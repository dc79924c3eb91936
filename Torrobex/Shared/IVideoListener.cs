using Org.Webrtc;

namespace Torrobex.Shared
{
        /// <summary>
        /// Call events for the video screen. LocalStream is read by the caller to attach local
        /// media.
        /// </summary>
        internal interface IVideoListener
        {
            void OnIsInCall();

            void OnIsRejectedCall();

            void OnCallNotSupported(bool videoEnabled);

            void OnAddRemoteStream(MediaStream remoteStream);

            void OnRemoveRemoteStream(MediaStream remoteStream, MediaStreamTrack track);

            void OnConnected();

            void OnCloseConnection();

            void OnReconnect();

            void OnToggleRemoteVideo(bool videoEnabled);

            MediaStream LocalStream { get; }
        }
  
}
