using System.Collections.Generic;
using System.Linq;
using System.Threading.Tasks;
using Android.Views;
using Torrobex.Communication;
using Torrobex.Common;
using Torrobex.Shared;
using Org.Webrtc;
using Stream = Org.Webrtc.MediaStream;

namespace Torrobex.UI
{
    /// <summary>
    /// Owns the local capture and routes local, remote and share video tracks to one full-screen
    /// and two small renderers. Each renderer's Mode records which track is sinking into it, so
    /// Mode must change together with AddSink and RemoveSink.
    /// </summary>
    internal class StreamHandler : BaseClass, ICameraVideoCapturerCameraSwitchHandler
    {
        private bool cameraSwitched;
        private const int MARGIN = 16;
        private readonly Android.App.Activity activity;
        private readonly FullRenderer fullscreenRenderer;
        private readonly List<VideoRenderer> renderer = new List<VideoRenderer>();
        private readonly SmallRenderer firstRenderer, secondRenderer;
        private readonly ICameraEnumerator enumerator;
        private VideoTrack shareVideoTrack, remoteVideoTrack;
        internal bool VideoCallEnabled { get; }
        internal int CameraCount { get; private set; }
        internal bool CameraIsFront { get; private set; } = true;
        internal LocalMedias LocalMedias { get; }
        internal bool HasShareVideo { get; private set; }
        internal bool HasRemoteVideo { get; private set; }
        internal bool LocalVideoEnabled { get; private set; }
        private NavigationBarPositions orientation;
        private readonly Dimension display;
        private readonly ImageFileUIHelper ifUIHelper;

        internal StreamHandler(Android.App.Activity activity, FullRenderer fullscreenRenderer,
                               SmallRenderer firstRenderer, SmallRenderer secondRenderer, bool enableVideo)
            : base()
        {
            this.activity = activity;
            LocalVideoEnabled = enableVideo;
            ifUIHelper = new ImageFileUIHelper();
            // Renderers, camera enumerator and display data are only set up when local video is
            // on, so the small renderers and enumerator stay null otherwise.
            if (LocalVideoEnabled)
            {
                display = AndroidHelper.DisplayDimensions();
                orientation = AndroidHelper.NavigationBarPosition();
                renderer.Add(firstRenderer);
                renderer.Add(secondRenderer);
                renderer.Add(fullscreenRenderer);
                this.firstRenderer = firstRenderer;
                this.firstRenderer.SetScreenDimensions(orientation, display);
                this.secondRenderer = secondRenderer;
                this.secondRenderer.SetScreenDimensions(orientation, display);
                enumerator = Camera2Enumerator.IsSupported(activity) ? (ICameraEnumerator)new Camera2Enumerator(activity) : new Camera1Enumerator(false);
                VideoCallEnabled = Globals.Client.Rtc.VideoCallEnabled;
            }
            this.fullscreenRenderer = fullscreenRenderer;
            // The streams must exist before the capturer is attached, because Initialize uses the
            // texture helper and the capturer observer of the video source.
            LocalMedias = Globals.Client.Rtc.CreateStreams(LocalVideoEnabled, this.fullscreenRenderer);
            if (LocalVideoEnabled)
            {
                LocalMedias.VideoCapturerer = GetVideoCapturer();
                LocalMedias.VideoCapturerer.Initialize(LocalMedias.TextureHelper, Android.App.Application.Context, LocalMedias.VideoSource.CapturerObserver);
                LocalMedias.VideoCapturerer.StartCapture(Globals.VideoResolutionWidth, Globals.VideoResolutionHeight, Globals.Fps);
            }
        }

        public new void Dispose()
        {
            if (LocalVideoEnabled)
            {
                firstRenderer?.Release();
                secondRenderer?.Release();
                fullscreenRenderer?.Release();
            }
            LocalMedias?.Dispose();
            base.Dispose();
        }

        internal static bool IsVideoSupported(Android.Content.Context context)
        {
            var ret = false;
            // The enumerator is created only to count cameras and is disposed at once; a null
            // device list counts as no video.
            using (ICameraEnumerator enumerator = Camera2Enumerator.IsSupported(context) ? (ICameraEnumerator)new Camera2Enumerator(context) : new Camera1Enumerator(false))
                ret = enumerator.GetDeviceNames()?.Length > 0;
            return ret;
        }

        private Dimension GetVideoDimension()
        {
            var size = new Dimension();
            // Other positions leave both sides at zero. With the bar at the bottom the preview is
            // SmallSize wide and BigSize tall; at the side the two are swapped.
            switch (orientation)
            {
                case NavigationBarPositions.None:
                case NavigationBarPositions.Bottom:
                    size.Width = Globals.SmallSize;
                    size.Height = Globals.BigSize;
                    break;
                case NavigationBarPositions.Left:
                case NavigationBarPositions.Right:
                    size.Width = Globals.BigSize;
                    size.Height = Globals.SmallSize;
                    break;
            }
            return size;
        }

        internal void SetPreviewDimensions(NavigationBarPositions orientation)
        {
            if (this.orientation != orientation)
            {
                this.orientation = orientation;
                if (firstRenderer.Visibility == ViewStates.Visible || secondRenderer.Visibility == ViewStates.Visible)
                {
                    var videoSize = GetVideoDimension();
                    if (firstRenderer.Visibility == ViewStates.Visible)
                        UpdateView(firstRenderer, videoSize, MARGIN);
                    if (secondRenderer.Visibility == ViewStates.Visible)
                        UpdateView(secondRenderer, videoSize, videoSize.Height + MARGIN + MARGIN);
                }
            }
        }

        private void ResetPosition(SmallRenderer renderer, int offset)
        {
            renderer.SetX(ifUIHelper.DPToPixel(MARGIN));
            renderer.SetY(ifUIHelper.DPToPixel(offset));
        }

        private void UpdateView(SmallRenderer renderer, Dimension videoSize, int offset)
        {
            renderer.SetScreenDimensions(orientation, display);
            renderer.LayoutParameters.Width = ifUIHelper.DPToPixel(videoSize.Width);
            renderer.LayoutParameters.Height = ifUIHelper.DPToPixel(videoSize.Height);
            ResetPosition(renderer, offset);
            renderer.Visibility = ViewStates.Visible;
            renderer.RequestLayout();
        }

        private void HandleRenderer(VideoRenderer renderer, VideoTrack track, VideoMode mode, Dimension videoSize, int offset)
        {
            track.AddSink(renderer);
            renderer.Mode = mode;
            renderer.SetScalingType(mode == VideoMode.Share ? RendererCommon.ScalingType.ScaleAspectFit : RendererCommon.ScalingType.ScaleAspectFill);
            if (renderer is SmallRenderer smallRenderer)
                UpdateView(smallRenderer, videoSize, offset);
            else if (!VideoCallEnabled)
                renderer.Visibility = ViewStates.Visible;
        }

        private void ClearRenderer(VideoRenderer renderer)
        {
            // Share mode is not handled here, so a share track keeps its sink. SwitchToFullscreen
            // only runs when there is no share video.
            switch (renderer.Mode)
            {
                case VideoMode.Local:
                    LocalMedias.VideoTrack?.RemoveSink(renderer);
                    break;
                case VideoMode.Remote:
                    remoteVideoTrack?.RemoveSink(renderer);
                    break;
            }
            renderer.Mode = VideoMode.None;
        }

        private void SetNewTrackToRenderer(VideoRenderer renderer, VideoMode newMode)
        {
            switch (newMode)
            {
                case VideoMode.Local:
                    LocalMedias.VideoTrack?.AddSink(renderer);
                    break;
                case VideoMode.Remote:
                    remoteVideoTrack?.AddSink(renderer);
                    break;
            }
            renderer.Mode = newMode;
        }

        private void ClearRenderer()
        {
            // Finds renderers by their current Mode, not by field, because SwitchToFullscreen can
            // swap tracks between renderers.
            var tmpFirstRenderer = renderer.FirstOrDefault(r => r.Mode == VideoMode.Local);
            var tmpSecondRenderer = renderer.FirstOrDefault(r => r.Mode == VideoMode.Share);
            var tmpRemoteRenderer = renderer.FirstOrDefault(r => r.Mode == VideoMode.Remote);
            if (tmpFirstRenderer != null)
            {
                LocalMedias.VideoTrack?.RemoveSink(tmpFirstRenderer);
                tmpFirstRenderer.Mode = VideoMode.None;
            }
            if (tmpSecondRenderer != null)
            {
                shareVideoTrack?.RemoveSink(tmpSecondRenderer);
                tmpSecondRenderer.Mode = VideoMode.None;
            }
            if (tmpRemoteRenderer != null)
            {
                remoteVideoTrack?.RemoveSink(tmpRemoteRenderer);
                tmpRemoteRenderer.Mode = VideoMode.None;
            }
            if (!VideoCallEnabled)
                fullscreenRenderer.Visibility = ViewStates.Gone;
            else
            {
                firstRenderer.Visibility = ViewStates.Gone;
                secondRenderer.Visibility = ViewStates.Gone;
            }
        }

        private void RestoreRenderer()
        {
            // Share video forces landscape and a right-side bar, so the previews use the landscape
            // size whatever the device reports.
            activity.RequestedOrientation = (shareVideoTrack != null) ? Android.Content.PM.ScreenOrientation.Landscape
                                                                      : VideoCallEnabled ? Android.Content.PM.ScreenOrientation.Unspecified
                                                                                         : Android.Content.PM.ScreenOrientation.Portrait;
            if (shareVideoTrack != null)
                orientation = NavigationBarPositions.Right;
            var videoSize = GetVideoDimension();
            if (shareVideoTrack != null)
            {
                HandleRenderer(fullscreenRenderer, shareVideoTrack, VideoMode.Share, videoSize, 0);
                // With share video full screen, local takes the first preview and remote the
                // second. Without local video, remote moves up into the first preview.
                if (LocalMedias.VideoTrack?.Enabled() == true)
                {
                    HandleRenderer(firstRenderer, LocalMedias.VideoTrack, VideoMode.Local, videoSize, MARGIN);
                    if (remoteVideoTrack?.Enabled() == true)
                        HandleRenderer(secondRenderer, remoteVideoTrack, VideoMode.Remote, videoSize, videoSize.Height + MARGIN + MARGIN);
                }
                else if (remoteVideoTrack?.Enabled() == true)
                    HandleRenderer(firstRenderer, remoteVideoTrack, VideoMode.Remote, videoSize, MARGIN);
            }
            else
            {
                if (remoteVideoTrack?.Enabled() == true)
                {
                    HandleRenderer(fullscreenRenderer, remoteVideoTrack, VideoMode.Remote, videoSize, 0);
                    if (LocalMedias.VideoTrack?.Enabled() == true)
                        HandleRenderer(firstRenderer, LocalMedias.VideoTrack, VideoMode.Local, videoSize, MARGIN);
                }
                else if (LocalMedias.VideoTrack?.Enabled() == true)
                    HandleRenderer(fullscreenRenderer, LocalMedias.VideoTrack, VideoMode.Local, videoSize, 0);
            }
            fullscreenRenderer.ResetZoom();
        }

        private ICameraVideoCapturer GetVideoCapturer()
        {
            // A front camera is preferred. If there are several, the last one listed wins. If none
            // faces front, the last back camera is used. With no devices the name stays empty.
            CameraIsFront = false;
            var curDevice = string.Empty;
            var deviceNames = enumerator.GetDeviceNames();
            CameraCount = deviceNames.Length;
            foreach (string deviceName in deviceNames)
                if (enumerator.IsFrontFacing(deviceName))
                {
                    CameraIsFront = true;
                    curDevice = deviceName;
                }
            if (string.IsNullOrWhiteSpace(curDevice))
                foreach (string deviceName in deviceNames)
                    if (!enumerator.IsFrontFacing(deviceName))
                        curDevice = deviceName;
            return enumerator.CreateCapturer(curDevice, null);
        }

        internal async Task SwitchCamera()
        {
            // Polls until one of the switch callbacks sets the flag. The mirror must wait for
            // OnCameraSwitchDone to update CameraIsFront. If neither callback fires, this never
            // ends.
            cameraSwitched = false;
            LocalMedias.VideoCapturerer.SwitchCamera(this);
            while (!cameraSwitched)
                await Task.Delay(100);
            fullscreenRenderer.SetMirror(CameraIsFront);
        }

        internal void SwitchToFullscreen(VideoRenderer renderer)
        {
            if (!HasShareVideo)
            {
                var tmpMode = renderer.Mode;
                var fullMode = fullscreenRenderer.Mode;
                // Both renderers are cleared before either gets a track, so no track sinks into
                // two renderers during the swap.
                ClearRenderer(renderer);
                ClearRenderer(fullscreenRenderer);
                fullscreenRenderer.ResetZoom();
                SetNewTrackToRenderer(renderer, fullMode);
                SetNewTrackToRenderer(fullscreenRenderer, tmpMode);
            }
        }

        private bool MustShowCallLayout()
        {
            // The call layout without video is shown only when no remote, share or local video is
            // active.
            return !HasRemoteVideo && !HasShareVideo && !LocalVideoEnabled;
        }

        internal void ToggleMute()
        {
            LocalMedias.AudioTrack.SetEnabled(!LocalMedias.AudioTrack.Enabled());
        }

        internal bool ToggleLocalVideo()
        {
            ClearRenderer();
            // The new state is the inverse of the track's current state. Capture starts before the
            // track is enabled and stops only after it is disabled.
            LocalVideoEnabled = !LocalMedias.VideoTrack.Enabled();
            if (LocalVideoEnabled)
                LocalMedias.VideoCapturerer.StartCapture(Globals.VideoResolutionWidth, Globals.VideoResolutionHeight, Globals.Fps);
            LocalMedias.VideoTrack.SetEnabled(LocalVideoEnabled);
            if (!LocalVideoEnabled)
                LocalMedias.VideoCapturerer.StopCapture();
            RestoreRenderer();
            return MustShowCallLayout();
        }

        internal bool ToggleRemoteVideo(bool videoEnabled, out bool handleUI)
        {
            handleUI = false;
            var mustShowLayout = false;
            HasRemoteVideo = videoEnabled;
            if (remoteVideoTrack != null)
            {
                handleUI = true;
                // Evaluated before the renderers are rebuilt, but after HasRemoteVideo has already
                // taken the new value.
                mustShowLayout = MustShowCallLayout();
                ClearRenderer();
                remoteVideoTrack.SetEnabled(videoEnabled);
                RestoreRenderer();
            }
            return mustShowLayout;
        }

        internal bool AddRemoteStream(Stream remoteStream)
        {
            var hasRemoteStream = false;
            ClearRenderer();
            if (remoteStream.VideoTracks.Count > 0)
            {
                hasRemoteStream = true;
                if (VideoCallEnabled)
                {
                    // Java-backed tracks are wrapped again from their JNI handle without taking
                    // ownership, so they come back typed as VideoTrack.
                    remoteVideoTrack = remoteStream.VideoTracks[0] is Java.Lang.Object jObj ? Java.Lang.Object.GetObject<VideoTrack>(jObj.Handle, Android.Runtime.JniHandleOwnership.DoNotTransfer)
                                                                                          : remoteStream.VideoTracks[0] as VideoTrack;
                    HasRemoteVideo = remoteVideoTrack.Enabled();
                }
                // In video calls the first track is the camera and the second the share. In audio
                // calls the only track is treated as share video.
                if (remoteStream.VideoTracks.Count > 1 || !VideoCallEnabled)
                {
                    HasShareVideo = true;
                    var trackNo = VideoCallEnabled ? 1 : 0;
                    shareVideoTrack = remoteStream.VideoTracks[trackNo] is Java.Lang.Object jObj ? Java.Lang.Object.GetObject<VideoTrack>(jObj.Handle, Android.Runtime.JniHandleOwnership.DoNotTransfer)
                                                                                               : remoteStream.VideoTracks[trackNo] as VideoTrack;
                }
            }
            RestoreRenderer();
            return hasRemoteStream;
        }

        internal void RemoveRemoteStream(Stream remoteStream, MediaStreamTrack track)
        {
            ClearRenderer();
            // Any removal drops the share track. Remote video is cleared only once no video tracks
            // are left.
            remoteStream.VideoTracks.Remove(track);
            if (HasShareVideo)
            {
                HasShareVideo = false;
                shareVideoTrack = null;
            }
            if (HasRemoteVideo && remoteStream.VideoTracks.Count == 0)
            {
                HasRemoteVideo = false;
                remoteVideoTrack = null;
            }
            RestoreRenderer();
        }

        public void OnCameraSwitchDone(bool isFrontCamera)
        {
            cameraSwitched = true;
            CameraIsFront = isFrontCamera;
        }

        public void OnCameraSwitchError(string errorDescription)
        {
            // Also sets the flag on error so SwitchCamera's wait ends; CameraIsFront keeps its
            // previous value.
            cameraSwitched = true;
        }
    }
}
