// Stand-in for the WebRTC Android library (Org.Webrtc): no native engine here; objects hold what they are given, and peer connections of this process pair up with each other.
using System.Collections.Generic;
using Android.Content;

namespace Org.Webrtc
{
    public static class Logging
    {
        public enum Severity { LsNone }
        public static void EnableLogToDebugOutput(Severity severity) { }
    }

    public interface IEglBase : Android.Runtime.IJavaObject
    {
        IEglBaseContext EglBaseContext { get; }
        void Release();
    }

    public interface IEglBaseContext : Android.Runtime.IJavaObject { }

    public static class EglBase
    {
        sealed class Base : Java.Lang.Object, IEglBase, IEglBaseContext
        {
            public IEglBaseContext EglBaseContext => this;
            public void Release() { }
        }
        public static IEglBase Create() => new Base();
    }

    public interface IVideoDecoderFactory : Android.Runtime.IJavaObject { }
    public interface IVideoEncoderFactory : Android.Runtime.IJavaObject { }
    public interface IVideoSink : Android.Runtime.IJavaObject { }

    public class DefaultVideoDecoderFactory : Java.Lang.Object, IVideoDecoderFactory
    {
        public DefaultVideoDecoderFactory(IEglBaseContext eglContext) { }
    }

    public class DefaultVideoEncoderFactory : Java.Lang.Object, IVideoEncoderFactory
    {
        public DefaultVideoEncoderFactory(IEglBaseContext eglContext, bool enableIntelVp8Encoder, bool enableH264HighProfile) { }
    }

    public class MediaConstraints : Java.Lang.Object
    {
        public IList<KeyValuePair> Mandatory { get; } = new List<KeyValuePair>();
        public IList<KeyValuePair> Optional { get; } = new List<KeyValuePair>();

        public class KeyValuePair : Java.Lang.Object
        {
            public KeyValuePair(string key, string value) { Key = key; Value = value; }
            public string Key { get; }
            public string Value { get; }
        }
    }

    public class MediaStreamTrack : Java.Lang.Object
    {
        bool enabled = true;
        public MediaStreamTrack(string id) { Id = id; }
        public string Id { get; }
        public bool Enabled() => enabled;
        public bool SetEnabled(bool enable) { enabled = enable; return true; }
    }

    public class VideoTrack : MediaStreamTrack
    {
        readonly List<IVideoSink> sinks = new List<IVideoSink>();
        public VideoTrack(string id) : base(id) { }
        public void AddSink(IVideoSink sink) => sinks.Add(sink);
        public void RemoveSink(IVideoSink sink) => sinks.Remove(sink);
    }

    public class AudioTrack : MediaStreamTrack
    {
        public AudioTrack(string id) : base(id) { }
    }

    public class MediaSource : Java.Lang.Object { }
    public class VideoSource : MediaSource
    {
        public ICapturerObserver CapturerObserver { get; } = new Observer();
        sealed class Observer : Java.Lang.Object, ICapturerObserver { }
    }

    public interface ICapturerObserver : Android.Runtime.IJavaObject { }
    public class AudioSource : MediaSource { }

    public class MediaStream : Java.Lang.Object
    {
        public MediaStream(string id) { Id = id; }
        public string Id { get; }
        public System.Collections.IList VideoTracks { get; } = new System.Collections.ArrayList();
        public System.Collections.IList AudioTracks { get; } = new System.Collections.ArrayList();
        public bool AddTrack(VideoTrack track) { VideoTracks.Add(track); return true; }
        public bool AddTrack(AudioTrack track) { AudioTracks.Add(track); return true; }

        // The stream as the other side of a connection receives it: same id, the same tracks.
        internal MediaStream Received()
        {
            var received = new MediaStream(Id);
            foreach (var track in VideoTracks) received.VideoTracks.Add(track);
            foreach (var track in AudioTracks) received.AudioTracks.Add(track);
            return received;
        }
    }

    public class SurfaceTextureHelper : Java.Lang.Object
    {
        public static SurfaceTextureHelper Create(string threadName, IEglBaseContext sharedContext) => new SurfaceTextureHelper();
    }

    // Connections in this process pair up by the ids in their descriptions; the offer's channels open on
    // both sides once the answer is set, each side gets the other's streams and both are connected.
    // Closing one leaves the other disconnected. Callbacks come on a worker thread, as from WebRTC's own.
    public class PeerConnection : Java.Lang.Object
    {
        static readonly Dictionary<string, PeerConnection> live = new Dictionary<string, PeerConnection>();
        readonly string id = System.Guid.NewGuid().ToString("N");
        readonly IObserver observer;
        readonly List<DataChannel> channels = new List<DataChannel>();
        readonly List<MediaStream> streams = new List<MediaStream>();
        PeerConnection remote;

        internal PeerConnection(IObserver observer)
        {
            this.observer = observer;
            lock (live) live[id] = this;
        }

        public DataChannel CreateDataChannel(string label, DataChannel.Init init)
        {
            var channel = new DataChannel(label);
            channels.Add(channel);
            return channel;
        }

        public bool AddStream(MediaStream stream)
        {
            streams.Add(stream);
            return true;
        }

        public void CreateOffer(ISdpObserver sdpObserver, MediaConstraints constraints) =>
            System.Threading.Tasks.Task.Run(() => sdpObserver.OnCreateSuccess(new SessionDescription(SessionDescription.SdpType.Offer, "stand-in " + id)));

        public void CreateAnswer(ISdpObserver sdpObserver, MediaConstraints constraints) =>
            System.Threading.Tasks.Task.Run(() => sdpObserver.OnCreateSuccess(new SessionDescription(SessionDescription.SdpType.Answer, "stand-in " + id)));

        public void SetLocalDescription(ISdpObserver sdpObserver, SessionDescription sdp) => System.Threading.Tasks.Task.Run(() =>
        {
            sdpObserver.OnSetSuccess();
            observer.OnIceCandidate(new IceCandidate("data", 0, $"candidate:{id} 1 udp 1 127.0.0.1 9 typ host"));
        });

        public void SetRemoteDescription(ISdpObserver sdpObserver, SessionDescription sdp) => System.Threading.Tasks.Task.Run(() =>
        {
            lock (live) live.TryGetValue(sdp.Description.Substring(sdp.Description.LastIndexOf(' ') + 1), out remote);
            if (remote == null)
            {
                sdpObserver.OnSetFailure("no such peer");
                return;
            }
            sdpObserver.OnSetSuccess();
            if (sdp.Type == SessionDescription.SdpType.Answer)
                foreach (var channel in channels)
                {
                    var other = channel.PairWith(remote.channels);
                    remote.observer.OnDataChannel(other);
                    channel.Open();
                    other.Open();
                }
            if (sdp.Type == SessionDescription.SdpType.Answer)
            {
                foreach (var stream in streams)
                    remote.observer.OnAddStream(stream.Received());
                foreach (var stream in remote.streams)
                    observer.OnAddStream(stream.Received());
                observer.OnIceConnectionChange(IceConnectionState.Connected);
                remote.observer.OnIceConnectionChange(IceConnectionState.Connected);
            }
        });

        public bool AddIceCandidate(IceCandidate candidate) => true;

        public void Close()
        {
            lock (live) live.Remove(id);
            foreach (var channel in channels.ToArray())
                channel.Close();
            var other = remote;
            remote = null;
            if (other?.remote == this)
            {
                other.remote = null;
                System.Threading.Tasks.Task.Run(() => other.observer.OnIceConnectionChange(IceConnectionState.Disconnected));
            }
        }

        public enum IceConnectionState { New, Checking, Connected, Completed, Failed, Disconnected, Closed }

        public interface IObserver : Android.Runtime.IJavaObject
        {
            void OnIceCandidate(IceCandidate candidate);
            void OnDataChannel(DataChannel dataChannel);
            void OnAddStream(MediaStream stream);
            void OnIceConnectionChange(IceConnectionState newState);
        }

        public class IceServer : Java.Lang.Object
        {
            public string Uri { get; private set; }
            public string Username { get; private set; }
            public string Password { get; private set; }
            public static Builder InvokeBuilder(string uri) => new Builder(new IceServer { Uri = uri });

            public class Builder : Java.Lang.Object
            {
                readonly IceServer server;
                internal Builder(IceServer server) { this.server = server; }
                public Builder SetUsername(string username) { server.Username = username; return this; }
                public Builder SetPassword(string password) { server.Password = password; return this; }
                public IceServer CreateIceServer() => server;
            }
        }
    }

    public class IceCandidate : Java.Lang.Object
    {
        public IceCandidate(string sdpMid, int sdpMLineIndex, string sdp) { SdpMid = sdpMid; SdpMLineIndex = sdpMLineIndex; Sdp = sdp; }
        public string SdpMid { get; }
        public int SdpMLineIndex { get; }
        public string Sdp { get; }
    }

    public interface ISdpObserver : Android.Runtime.IJavaObject
    {
        void OnCreateSuccess(SessionDescription sdp);
        void OnSetSuccess();
        void OnCreateFailure(string error);
        void OnSetFailure(string error);
    }

    public class SessionDescription : Java.Lang.Object
    {
        public SessionDescription(SdpType type, string description) { Type = type; Description = description; }
        public SdpType Type { get; }
        public string Description { get; }

        public sealed class SdpType : Java.Lang.Object
        {
            public static readonly SdpType Offer = new SdpType("offer"), Answer = new SdpType("answer");
            readonly string name;
            SdpType(string name) { this.name = name; }
            public string CanonicalForm() => name;
            public static SdpType FromCanonicalForm(string canonical) => canonical == Offer.name ? Offer : Answer;
        }
    }

    // A channel hands what is sent to its pair, in order; closing one closes both.
    public class DataChannel : Java.Lang.Object
    {
        readonly string label;
        IObserver observer;
        DataChannel pair;
        State state = State.Connecting;
        System.Threading.Tasks.Task delivered = System.Threading.Tasks.Task.CompletedTask;

        internal DataChannel(string label) { this.label = label; }

        public string Label() => label;
        public State InvokeState() => state;
        public void RegisterObserver(IObserver observer) => this.observer = observer;

        internal DataChannel PairWith(List<DataChannel> remoteChannels)
        {
            pair = new DataChannel(label) { pair = this };
            remoteChannels.Add(pair);
            return pair;
        }

        internal void Open()
        {
            state = State.Open;
            observer?.OnStateChange();
        }

        public bool Send(Buffer buffer)
        {
            if (state != State.Open)
                return false;
            lock (pair)
                pair.delivered = pair.delivered.ContinueWith(_ => pair.observer?.OnMessage(buffer));
            return true;
        }

        public void Close()
        {
            if (state == State.Closed)
                return;
            state = State.Closed;
            observer?.OnStateChange();
            pair?.Close();
        }

        public enum State { Connecting, Open, Closing, Closed }

        public class Init : Java.Lang.Object { }

        public interface IObserver : Android.Runtime.IJavaObject
        {
            void OnStateChange();
            void OnMessage(Buffer buffer);
        }

        public class Buffer : Java.Lang.Object
        {
            public Buffer(Java.Nio.ByteBuffer data, bool binary) { Data = data; Binary = binary; }
            public Java.Nio.ByteBuffer Data { get; }
            public bool Binary { get; }
        }
    }

    public class SurfaceViewRenderer : Android.Views.View, IVideoSink
    {
        public SurfaceViewRenderer(Context context, Android.Util.IAttributeSet attrs) : base(context, attrs) { }
        public RendererCommon.ScalingType ScalingType { get; private set; }
        public bool Mirror { get; private set; }
        public void SetMirror(bool mirror) => Mirror = mirror;
        public void Release() { }
        public void SetScalingType(RendererCommon.ScalingType scalingType) => ScalingType = scalingType;
    }

    public static class RendererCommon
    {
        public enum ScalingType { ScaleAspectFit, ScaleAspectFill }
    }

    // The device has a back and a front camera; a capturer runs at the size asked for, its frames are blank (no picture).
    public interface ICameraEnumerator : Android.Runtime.IJavaObject
    {
        string[] GetDeviceNames();
        bool IsFrontFacing(string deviceName);
        ICameraVideoCapturer CreateCapturer(string deviceName, Java.Lang.Object eventsHandler);
    }

    public class Camera1Enumerator : Camera2Enumerator
    {
        public Camera1Enumerator(bool captureToTexture) : base(null) { }
    }

    public class Camera2Enumerator : Java.Lang.Object, ICameraEnumerator
    {
        public Camera2Enumerator(Context context) { }
        public static bool IsSupported(Context context) => true;
        public string[] GetDeviceNames() => new[] { CameraCapturer.Back, CameraCapturer.Front };
        public bool IsFrontFacing(string deviceName) => deviceName == CameraCapturer.Front;
        public ICameraVideoCapturer CreateCapturer(string deviceName, Java.Lang.Object eventsHandler) => deviceName == CameraCapturer.Back || deviceName == CameraCapturer.Front ? new CameraCapturer(deviceName) : null;
    }

    sealed class CameraCapturer : Java.Lang.Object, ICameraVideoCapturer
    {
        internal const string Back = "0", Front = "1";
        string device;
        internal CameraCapturer(string deviceName) { device = deviceName; }
        public void Initialize(SurfaceTextureHelper surfaceTextureHelper, Context applicationContext, ICapturerObserver capturerObserver) { }
        public void StartCapture(int width, int height, int framerate) { }
        public void StopCapture() { }
        // Switches to the other camera and tells the handler whether it faces front.
        public void SwitchCamera(ICameraVideoCapturerCameraSwitchHandler switchEventsHandler)
        {
            device = device == Front ? Back : Front;
            switchEventsHandler?.OnCameraSwitchDone(device == Front);
        }
    }

    // A camera capturer holds its observer.
    public interface ICameraVideoCapturer : Android.Runtime.IJavaObject
    {
        void Initialize(SurfaceTextureHelper surfaceTextureHelper, Context applicationContext, ICapturerObserver capturerObserver);
        void StartCapture(int width, int height, int framerate);
        void StopCapture();
        void SwitchCamera(ICameraVideoCapturerCameraSwitchHandler switchEventsHandler);
    }

    public interface ICameraVideoCapturerCameraSwitchHandler : Android.Runtime.IJavaObject
    {
        void OnCameraSwitchDone(bool isFrontCamera);
        void OnCameraSwitchError(string errorDescription);
    }

    public class PeerConnectionFactory : Java.Lang.Object
    {
        public static void Initialize(InitializationOptions options) { }
        public static Builder InvokeBuilder() => new Builder();

        public MediaStream CreateLocalMediaStream(string label) => new MediaStream(label);
        public VideoSource CreateVideoSource(bool isScreencast) => new VideoSource();
        public VideoTrack CreateVideoTrack(string id, VideoSource source) => new VideoTrack(id);
        public AudioSource CreateAudioSource(MediaConstraints constraints) => new AudioSource();
        public AudioTrack CreateAudioTrack(string id, AudioSource source) => new AudioTrack(id);
        public PeerConnection CreatePeerConnection(IList<PeerConnection.IceServer> iceServers, PeerConnection.IObserver observer) => new PeerConnection(observer);

        public class Options : Java.Lang.Object { }

        public class InitializationOptions : Java.Lang.Object
        {
            public static Builder InvokeBuilder(Context applicationContext) => new Builder();

            public class Builder : Java.Lang.Object
            {
                public InitializationOptions CreateInitializationOptions() => new InitializationOptions();
            }
        }

        public class Builder : Java.Lang.Object
        {
            public Builder SetOptions(Options options) => this;
            public Builder SetVideoEncoderFactory(IVideoEncoderFactory factory) => this;
            public Builder SetVideoDecoderFactory(IVideoDecoderFactory factory) => this;
            public PeerConnectionFactory CreatePeerConnectionFactory() => new PeerConnectionFactory();
        }
    }
}
