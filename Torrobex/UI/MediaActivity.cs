/*
 * Runs one audio or video call screen with a single contact. Intent extras choose its theme,
 * layout and controls, and the call is driven through the inherited peer handler, a StreamHandler
 * for media and an AudioHandler for the output route. Startup is split in two. OnCreate builds the
 * UI only when the needed permissions are already held. PostInit, which rings or connects, does
 * nothing until InitUI has set isInitialized, so after a permission prompt
 * OnRequestPermissionsResult runs both. Listener callbacks move their view work onto the main
 * thread with MainThread, and EndCall is the shared teardown that saves a call record at most
 * once, releases the media handlers and finishes the activity.
 */
using System;
using System.Collections.Generic;
using System.Timers;
using Android.App;
using Android.Content.PM;
using Android.OS;
using Android.Views;
using Android.Widget;
using Org.Webrtc;
using Xamarin.Essentials;
using Typeface = Com.Elretia.Typeface;

namespace Torrobex.UI
{
    /// <summary>
    /// The manifest attributes let the screen appear over the lock screen and turn the display on.
    /// They also declare orientation and screen-size changes as handled, so rotating the device
    /// does not recreate the activity in the middle of a call.
    /// </summary>
    [Android.App.MetaDataAttribute("android.support.PARENT_ACTIVITY", Value = "torrobex.ui.contactsactivity")]
    [Android.App.Activity(Label = "@string/my_name", MainLauncher = false, ConfigurationChanges = ConfigChanges.Orientation | ConfigChanges.ScreenSize, ShowForAllUsers = true, ShowWhenLocked = true, TurnScreenOn = true)]
    internal class MediaActivity : CommActivity, Shared.IVideoListener, IAudioDeviceStateChanged, Shared.ICallListner, AndroidX.AppCompat.Widget.PopupMenu.IOnMenuItemClickListener
    {
        /// <summary>
        /// DateTime.MinValue means the call has not connected yet. OnConnected sets the UTC start
        /// time, which EndCall uses to decide whether to save a call record and how long it lasted,
        /// and which OnSessionTimer uses for the elapsed display.
        /// </summary>
        private DateTime connectionTime = DateTime.MinValue;
        /// <summary>
        /// isCallStopped lets EndCall save its record only on the first run, and it blocks
        /// reconnect attempts after hang-up. isInitialized holds PostInit back until InitUI has
        /// finished. isFullscreen tracks the button-bar state that HandleFullscreen flips.
        /// </summary>
        private bool isCaller, isFullscreen, isInitialized, isCallStopped;

        /// <summary>
        /// Created in InitUI and disposed and set to null by EndCall. The toolbar menu paths check
        /// it for null, but the popup paths do not.
        /// </summary>
        private AudioHandler audio;
        /// <summary>
        /// A one-shot one-second timer that OnSessionTimer restarts after every tick, so it fires
        /// about once a second from OnConnected until CloseSessionTimer runs.
        /// </summary>
        private Timer sessionTimer;
        private TextView lblCallState;
        /// <summary>
        /// Owns the local and remote media and the renderers. It is null before InitUI and again
        /// after EndCall.
        /// </summary>
        private StreamHandler streams;
        private LinearLayout layoutCall;
        private FullscreenHelper fullscreen;
        /// <summary>
        /// These preview renderers exist only in the video layout and stay null for audio calls, so
        /// the code guards every dereference with IsVideo.
        /// </summary>
        private SmallRenderer firstRenderer, secondRenderer;
        /// <summary>
        /// A proximity wake lock used only for audio calls, which blanks the screen near the ear.
        /// It is released while a shared video is on screen and taken again when that video goes
        /// away.
        /// </summary>
        private PowerManager.WakeLock wakeLock;
        private FullRenderer fullscreenRenderer;
        /// <summary>
        /// The toolbar menu, captured in OnCreateOptionsMenu for video calls only. In audio calls
        /// the route is picked from a popup instead, so this stays null.
        /// </summary>
        private IMenu audioMenu;
        /// <summary>
        /// A one-shot timer armed together with a ringing or error sound; when it elapses the call
        /// is ended.
        /// </summary>
        private System.Timers.Timer ringerTimer;
        /// <summary>
        /// Created only for video calls.
        /// </summary>
        private OrientationListner orientationListner;

        /// <summary>
        /// Read from the intent at creation and fixed for the activity's life. It selects the
        /// theme, the layout, the menus and which controls exist.
        /// </summary>
        internal bool IsVideo { get; private set; }

        protected override void OnCreate(Bundle savedInstanceState)
        {
            // The role and the video flag are read first because SetTheme must run before
            // base.OnCreate inflates the layout, and both depend on IsVideo.
            isCaller = Intent.GetBooleanExtra(ActivityConsts.ISCALLER, false);
            IsVideo = Intent.GetBooleanExtra(ActivityConsts.ENABLEVIDEO, false);
            useFullSizeProfile = !IsVideo;

            SetTheme(IsVideo ? Resource.Style.AppThemeVideoNoActionBar : Resource.Style.AppTheme_NoActionBar);

            if (!IsVideo)
                SetFullTransparent();

            base.OnCreate(savedInstanceState, IsVideo ? Resource.Layout.activity_video : Resource.Layout.activity_call, 0, string.Empty, IsVideo, false, true);
            OnBackPressedDispatcher.AddCallback(this, new BackPressed());

            // The background uses the cover image when it is not blank, otherwise the profile
            // picture.
            if (!IsVideo)
                SetBackgroundUrl(string.IsNullOrWhiteSpace(friend.CoverImage) ? friend.Picture : friend.CoverImage);

            var hasVoice = Common.PermissionsRequests.HasPermission(this, Android.Manifest.Permission.RecordAudio);
            // For audio calls the camera counts as granted, so only video calls need it.
            var hasCamera = !IsVideo || Common.PermissionsRequests.HasPermission(this, Android.Manifest.Permission.Camera);

            // With both permissions held, the UI is built now and PostInit runs later from
            // OnPostCreate.
            if (hasVoice && hasCamera)
            {
                InitUI();
            }
            else
            {
                // Only the missing permissions are requested. The rationale text and request code
                // pick camera whenever the camera is missing, otherwise microphone. For example, a
                // video call with neither permission asks for both, with the video rationale and
                // the Camera code.
                List<string> permissions = new List<string>();
                if (!hasVoice)
                    permissions.Add(Android.Manifest.Permission.RecordAudio);
                if (!hasCamera)
                    permissions.Add(Android.Manifest.Permission.Camera);

                if (permissions.Count > 0)
                    Common.PermissionsRequests.RequestPermission(this, permissions.ToArray(), !hasCamera ? Torrobex.Resources.Strings.GlobalResources.PermissionVideo : Torrobex.Resources.Strings.GlobalResources.PermissionMicrophone, !hasCamera ? Common.PermissionResults.Camera : Common.PermissionResults.Microphone);
            }
        }

        /// <summary>
        /// Registers as the call and video listener before PostInit sends the call or connects, so
        /// replies to that step have a registered listener.
        /// </summary>
        protected override void OnPostCreate(Bundle savedInstanceState)
        {
            base.OnPostCreate(savedInstanceState);

            Shared.CallHelper.Register(this);
            Shared.VideoHelper.Video = this;
            PostInit();
        }

        /// <summary>
        /// Only the permissions present in the result change the flags; anything not listed keeps
        /// counting as granted. A denied microphone always ends the call, while a denied camera
        /// ends it only for video calls.
        /// </summary>
        public override void OnRequestPermissionsResult(int requestCode, string[] permissions, Permission[] grantResults)
        {
            base.OnRequestPermissionsResult(requestCode, permissions, grantResults);

            var hasVoice = true;
            var hasCamera = true;
            for (int i = 0; i < permissions.Length; i++)
            {
                switch (permissions[i])
                {
                    case Android.Manifest.Permission.Camera:
                        hasCamera = grantResults[i] == Permission.Granted;
                        break;
                    case Android.Manifest.Permission.RecordAudio:
                        hasVoice = grantResults[i] == Permission.Granted;
                        break;
                }
            }

            if ((!hasVoice) || (!hasCamera && IsVideo))
            {
                EndCall(false);
                return;
            }

            // InitUI had not run during OnPostCreate, so PostInit did nothing then and is called
            // here instead. The toolbar menu may have been prepared before streams and audio
            // existed, so the video menu is refreshed now.
            InitUI();
            PostInit();

            if (IsVideo)
                InitializeMediaMenu();
        }

        /// <summary>
        /// Runs as fire-and-forget and does nothing after hang-up. It closes all peer connections
        /// before the base handling and stops the elapsed-time display. On the main thread it
        /// leaves fullscreen, shows "Connecting" and arms the calling sound with a 60-second limit
        /// that ends the call if reconnection never succeeds. Only the caller restarts the
        /// connection; the other side waits for OnReconnect.
        /// </summary>
        private async void TryReconnect()
        {
            if (!isCallStopped)
            {
                await peerHandler.CloseAllConnections();
                base.OnConnectionChanged();
                CloseSessionTimer();
                MainThread.BeginInvokeOnMainThread(() =>
                {
                    ShowUI();
                    ShowConnecting();
                    PlayRingerErrorSound(Resource.Raw.calling, 60000);
                });

                if (isCaller)
                    peerHandler.InitReconnect();
            }
        }

        private void ShowConnecting()
        {
            layoutCall.Visibility = ViewStates.Visible;
            lblCallState.Text = Torrobex.Resources.Strings.GlobalResources.Connecting;
        }

        /// <summary>
        /// Used by the non-caller side from PostInit and OnReconnect. Any result other than Success
        /// becomes an on-screen error, which also plays the end sound and ends the call five
        /// seconds later.
        /// </summary>
        private async void Connect()
        {
            ShowConnecting();
            var res = await Shared.Globals.Client.CallUser(userId, friendId, Communication.PeerType.Media, false);
            if (res.CallResult != Communication.CallResult.Success)
                HandleCallError(res.CallResult);
        }

        /// <summary>
        /// Waits for the switch to finish before reading CameraIsFront, so the icon matches the
        /// camera now in use. The item lives in the video toolbar menu, the only case where
        /// audioMenu is set.
        /// </summary>
        private async void SwitchCamera()
        {
            await streams.SwitchCamera();
            var item = audioMenu.FindItem(Resource.Id.menu_camera_direction);
            item.SetIcon(IconHelper.Drawable(this, streams.CameraIsFront ? Typeface.GoogleMaterial.Icon.GmdCameraFront : Typeface.GoogleMaterial.Icon.GmdCameraRear, 22, Android.Resource.Color.White, 0));
        }

        /// <summary>
        /// Passes on the tapped small renderer; a sender that is not a VideoRenderer arrives as
        /// null.
        /// </summary>
        private void SwitchToFullscreen(object sender, EventArgs e)
        {
            streams.SwitchToFullscreen(sender as VideoRenderer);
        }

        /// <summary>
        /// The icon follows the audio track's enabled state read after the toggle. It is drawn
        /// black on the video layout and white on the audio layout.
        /// </summary>
        private void ToggleMute(object sender, EventArgs e)
        {
            streams.ToggleMute();

            var micButton = FindViewById<ImageButton>(Resource.Id.switch_audio_mic_button);
            micButton.SetImageDrawable(IconHelper.Drawable(this, streams.LocalMedias.AudioTrack.Enabled() ? Typeface.GoogleMaterial.Icon.GmdMic : Typeface.GoogleMaterial.Icon.GmdMicOff, 24, IsVideo ? Android.Resource.Color.Black : Android.Resource.Color.White, 0));
        }

        /// <summary>
        /// Showing the call-state layout hides the full-screen renderer and, for video, both small
        /// renderers. Hiding it reverses only the layout, the mute button and the full-screen
        /// renderer; it does not make the small renderers visible again. The mute button may be
        /// absent from a layout, hence the null check.
        /// </summary>
        private void SetCallLayoutVisiblity(bool visible)
        {
            layoutCall.Visibility = visible ? ViewStates.Visible : ViewStates.Gone;
            if (IsVideo && visible)
            {
                firstRenderer.Visibility = ViewStates.Gone;
                secondRenderer.Visibility = ViewStates.Gone;
            }
            var btn = FindViewById<ImageView>(Resource.Id.toggle_mute_button);
            if (btn != null)
                btn.Visibility = visible ? ViewStates.Visible : ViewStates.Gone;
            fullscreenRenderer.Visibility = visible ? ViewStates.Gone : ViewStates.Visible;
        }

        /// <summary>
        /// The value returned by ToggleLocalVideo drives the layout at the end, while the peer
        /// message, the camera-direction item and the icon read the LocalVideoEnabled property.
        /// </summary>
        private void ToggleVideo(object sender, EventArgs e)
        {
            var videoEnabled = streams.ToggleLocalVideo();
            peerHandler.SendVideoState(streams.LocalVideoEnabled);

            var item = audioMenu.FindItem(Resource.Id.menu_camera_direction);
            item.SetVisible(streams.LocalVideoEnabled);

            var camButton = FindViewById<ImageButton>(Resource.Id.switch_video_camera_button);
            camButton.SetImageDrawable(IconHelper.Drawable(this, streams.LocalVideoEnabled ? Typeface.GoogleMaterial.Icon.GmdVideocam : Typeface.GoogleMaterial.Icon.GmdVideocamOff, 18, Android.Resource.Color.Black, 0));

            SetCallLayoutVisiblity(videoEnabled);
        }

        /// <summary>
        /// Builds a themed popup anchored to the tapped button. Java reflection opens the popup's
        /// private mPopup field and invokes setForceShowIcon(true) on it, so the items show their
        /// icons. Items for unavailable routes are hidden, the current route is checked, and clicks
        /// arrive in OnMenuItemClick.
        /// </summary>
        private void AudioSourceClick(object sender, EventArgs e)
        {
            var popupView = new Android.Views.ContextThemeWrapper(this, Themes.GetPopupTheme());
            var popup = new AndroidX.AppCompat.Widget.PopupMenu(popupView, (View)sender);
            var field = popup.Class.GetDeclaredField("mPopup");
            field.Accessible = true;
            var popupObj = field.Get(popup);
            var method = popupObj.Class.GetDeclaredMethod("setForceShowIcon", Java.Lang.Boolean.Type);
            method.Invoke(popupObj, true);
            popup.SetOnMenuItemClickListener(this);
            IconHelper.PrepareAudioMenu(this, popup);
            InitializeAudioMenu(popup);
            UpdateAudioMenu(popup);
            popup.Show();
        }

        private void Hangup(object sender, EventArgs e)
        {
            EndCall(false);
        }

        /// <summary>
        /// Reached from hang-up, the ringer timer, call errors, a remote stop and OnDestroy, so it
        /// can run more than once. Only the first run can save a call record; the later cleanup
        /// steps either check for null or are repeated. When the remote side ended the call, no
        /// stop message is sent back.
        /// </summary>
        private async void EndCall(bool remoteCanceled)
        {
            Shared.Globals.Notify.RemoveCallingNotification(userId, friendId);

            var internalCancel = !isCallStopped;
            isCallStopped = true;

            if (!remoteCanceled)
            {
                peerHandler.SendStopCall();
            }

            if (internalCancel)
            {
                // A record is saved only if the call ever connected; unanswered or failed calls
                // leave none here.
                if (connectionTime != DateTime.MinValue)
                {
                    // For example, a 90-second call placed by this user gives duration.Ticks of
                    // 900000000 and a last field of 0, because !isCaller is false; a received call
                    // writes 1. The record's time is the connection start, not the end.
                    var duration = DateTime.UtcNow - connectionTime;
                    await Data.MessagesDb.SaveMessage(new Communication.ChatMessage()
                    {
                        UserId = userId,
                        FriendId = friendId,
                        TimeTicks = connectionTime.Ticks,
                        Message = $"{Communication.ConvConsts.SUCCESSCALL}:{duration.Ticks}:{Convert.ToInt32(!isCaller)}",
                        Type = IsVideo ? Communication.MessageType.VideoCall : Communication.MessageType.AudioCall
                    }, true, true, false, null);
                    Shared.FormOrNoteHelper.OnNewMessage(new Communication.PeerUsers() { UserId = userId, FriendId = friendId }, string.Empty, false);
                }
            }

            // Closing the ringer first stops its timer from ending the call again. Then the media
            // peers are removed, both handlers are disposed and set to null, and the activity
            // finishes.
            CloseRinger();
            peerHandler.CloseReconnect();
            CloseSessionTimer();
            Shared.Globals.Client.Rtc.RemoveUserMediaPeers(userId);
            if (audio != null)
            {
                audio.Dispose();
                audio = null;
            }
            if (streams != null)
            {
                streams.Dispose();
                streams = null;
            }
            Finish();
        }

        /// <summary>
        /// Raised on a thread-pool thread, because no SynchronizingObject is set, and it calls
        /// EndCall directly from there.
        /// </summary>
        private void OnRingerCloseTimer(object sender, System.Timers.ElapsedEventArgs e)
        {
            EndCall(false);
        }

        /// <summary>
        /// The label is updated only while the call layout is visible, or when it was not found.
        /// For example, 1 h 2 min 5 s shows as "01:02:05"; "hh" is the TimeSpan hours component, so
        /// whole days are not shown. The timer is restarted after the update is queued.
        /// </summary>
        private void OnSessionTimer(object sender, System.Timers.ElapsedEventArgs e)
        {
            MainThread.BeginInvokeOnMainThread(() =>
            {
                if (layoutCall == null || layoutCall.Visibility == ViewStates.Visible)
                {
                    var timeDiff = DateTime.UtcNow - connectionTime;
                    lblCallState.Text = timeDiff.ToString("hh\\:mm\\:ss");
                }
            });

            sessionTimer.Start();
        }

        /// <summary>
        /// Setting the field to null lets OnConnected create a fresh timer after a reconnect.
        /// </summary>
        private void CloseSessionTimer()
        {
            if (sessionTimer != null)
            {
                sessionTimer.Stop();
                sessionTimer.Dispose();
                sessionTimer = null;
            }
        }

        /// <summary>
        /// Also stops whatever sound MediaHandler is playing, even when no timer was armed.
        /// </summary>
        private void CloseRinger()
        {
            if (ringerTimer != null)
            {
                ringerTimer.Stop();
                ringerTimer.Dispose();
                ringerTimer = null;
            }
            MediaHandler.Instance.StopPlay();
        }

        /// <summary>
        /// Replaces any earlier ringer. When Shared.CallHelper.CallerOpened is false, nothing plays
        /// and no auto-end timer is set. The intervals used are 120000 ms for an unanswered
        /// outgoing call, 60000 ms while reconnecting and 5000 ms after an error.
        /// </summary>
        private void PlayRingerErrorSound(int soundRes, int interval)
        {
            CloseRinger();
            if (Shared.CallHelper.CallerOpened)
            {
                MediaHandler.Instance.Play(soundRes, true);
                ringerTimer = new System.Timers.Timer(interval) { AutoReset = false };
                ringerTimer.Elapsed += OnRingerCloseTimer;
                ringerTimer.Start();
            }
        }

        /// <summary>
        /// A blank message leaves the label unchanged, but the end sound and the five-second
        /// auto-end still run. The label colour is switched to the chat-message colour for the
        /// current mode.
        /// </summary>
        private void ShowCallError(string errorString)
        {
            if (!string.IsNullOrWhiteSpace(errorString))
            {
                MainThread.BeginInvokeOnMainThread(() =>
                {
                    var lbl = FindViewById<TextView>(Resource.Id.lblCallState);
                    lbl.SetTextColor(new Android.Graphics.Color(AndroidX.Core.Content.ContextCompat.GetColor(this, IsVideo ? Resource.Color.videoChatMessageForeground : Resource.Color.chatMessageForeground)));
                    lbl.Text = errorString;
                });
            }
            PlayRingerErrorSound(Resource.Raw.end, 5000);
        }

        /// <summary>
        /// Also receives the peer handler's OnCallError events, subscribed in InitUI.
        /// </summary>
        private void HandleCallError(Communication.CallResult callError)
        {
            var errorString = HandleSendResult(callError, false);
            ShowCallError(errorString);
        }

        /// <summary>
        /// Does nothing until the toolbar menu exists. The camera-direction item is shown only when
        /// local video is on, video calling is enabled and there is more than one camera. A wired
        /// headset hides the headset item, otherwise the internal item is hidden, and the Bluetooth
        /// item appears only while Bluetooth is connected.
        /// </summary>
        private void InitializeMediaMenu()
        {
            if (audioMenu != null)
            {
                if (streams != null)
                {
                    var item = audioMenu.FindItem(Resource.Id.menu_camera_direction);
                    item.SetVisible(streams.LocalVideoEnabled && streams.VideoCallEnabled && streams.CameraCount > 1);
                }

                var menu = audioMenu.FindItem(Resource.Id.action_audio);
                if (audio != null)
                {
                    IMenuItem external = audio.IsWiredConnected ? menu.SubMenu.FindItem(Resource.Id.menu_audio_headset) : menu.SubMenu.FindItem(Resource.Id.menu_audio_internal);
                    external.SetVisible(false);
                    var bluetooth = menu.SubMenu.FindItem(Resource.Id.menu_audio_bluetooth);
                    bluetooth.SetVisible(audio.IsBluetoothConnected);
                }

                UpdateMediaMenu();
            }
        }

        /// <summary>
        /// Clears all four route items, then checks the one for the current mode and sets the
        /// matching toolbar icon. Headset mode checks the internal item and Internal mode checks
        /// the headset item, the same pairing OnOptionsItemSelected uses. With audio null after
        /// EndCall, all items stay unchecked. Callers must ensure audioMenu is set.
        /// </summary>
        private void UpdateMediaMenu()
        {
            var menu = audioMenu.FindItem(Resource.Id.action_audio);
            var bluetooth = menu.SubMenu.FindItem(Resource.Id.menu_audio_bluetooth);
            var internalItem = menu.SubMenu.FindItem(Resource.Id.menu_audio_internal);
            var speaker = menu.SubMenu.FindItem(Resource.Id.menu_audio_speaker);
            var headset = menu.SubMenu.FindItem(Resource.Id.menu_audio_headset);
            bluetooth.SetChecked(false);
            internalItem.SetChecked(false);
            speaker.SetChecked(false);
            headset.SetChecked(false);

            if (audio != null)
            {
                switch (audio.AudioMode)
                {
                    case Shared.AudioMode.Speaker:
                        speaker.SetChecked(true);
                        menu.SetIcon(IconHelper.Drawable(this, Typeface.GoogleMaterial.Icon.GmdVolumeUp, 21, Android.Resource.Color.White, 0));
                        break;
                    case Shared.AudioMode.Headset:
                        internalItem.SetChecked(true);
                        menu.SetIcon(IconHelper.Drawable(this, Typeface.GoogleMaterial.Icon.GmdHeadset, 21, Android.Resource.Color.White, 0));
                        break;
                    case Shared.AudioMode.Internal:
                        headset.SetChecked(true);
                        menu.SetIcon(IconHelper.Drawable(this, Typeface.GoogleMaterial.Icon.GmdPhonelinkRing, 22, Android.Resource.Color.White, 0));
                        break;
                    case Shared.AudioMode.Bluetooth:
                        bluetooth.SetChecked(true);
                        menu.SetIcon(IconHelper.Drawable(this, Typeface.GoogleMaterial.Icon.GmdBluetooth, 21, Android.Resource.Color.White, 0));
                        break;
                }
            }
        }

        /// <summary>
        /// The popup counterpart of the route filtering in InitializeMediaMenu; it needs audio to
        /// be non-null.
        /// </summary>
        private void InitializeAudioMenu(AndroidX.AppCompat.Widget.PopupMenu popup)
        {
            IMenuItem external = audio.IsWiredConnected ? popup.Menu.FindItem(Resource.Id.menu_audio_headset) : popup.Menu.FindItem(Resource.Id.menu_audio_internal);
            external.SetVisible(false);
            var bluetooth = popup.Menu.FindItem(Resource.Id.menu_audio_bluetooth);
            bluetooth.SetVisible(audio.IsBluetoothConnected);
        }

        /// <summary>
        /// With a null popup only the audio button icon changes. InitUI and OnMenuItemClick call it
        /// that way.
        /// </summary>
        private void UpdateAudioMenu(AndroidX.AppCompat.Widget.PopupMenu popup)
        {
            IMenuItem bluetooth = null, speaker = null, headset = null, internalItem = null;
            ImageButton switchAudioButton = FindViewById<ImageButton>(Resource.Id.switch_audio_button);
            if (popup != null)
            {
                bluetooth = popup.Menu.FindItem(Resource.Id.menu_audio_bluetooth);
                internalItem = popup.Menu.FindItem(Resource.Id.menu_audio_internal);
                speaker = popup.Menu.FindItem(Resource.Id.menu_audio_speaker);
                headset = popup.Menu.FindItem(Resource.Id.menu_audio_headset);
                bluetooth.SetChecked(false);
                internalItem.SetChecked(false);
                speaker.SetChecked(false);
                headset.SetChecked(false);
            }

            switch (audio.AudioMode)
            {
                case Shared.AudioMode.Speaker:
                    if (speaker != null)
                        speaker.SetChecked(true);
                    switchAudioButton.SetImageDrawable(IconHelper.Drawable(this, Typeface.GoogleMaterial.Icon.GmdVolumeUp, 24, Android.Resource.Color.White, 0));
                    break;
                case Shared.AudioMode.Headset:
                    if (internalItem != null)
                        internalItem.SetChecked(true);
                    switchAudioButton.SetImageDrawable(IconHelper.Drawable(this, Typeface.GoogleMaterial.Icon.GmdHeadset, 24, Android.Resource.Color.White, 0));
                    break;
                case Shared.AudioMode.Internal:
                    if (headset != null)
                        headset.SetChecked(true);
                    switchAudioButton.SetImageDrawable(IconHelper.Drawable(this, Typeface.GoogleMaterial.Icon.GmdPhonelinkRing, 24, Android.Resource.Color.White, 0));
                    break;
                case Shared.AudioMode.Bluetooth:
                    if (bluetooth != null)
                        bluetooth.SetChecked(true);
                    switchAudioButton.SetImageDrawable(IconHelper.Drawable(this, Typeface.GoogleMaterial.Icon.GmdBluetooth, 24, Android.Resource.Color.White, 0));
                    break;
            }
        }

        /// <summary>
        /// Goes fullscreen one second after the call connects or a shared video arrives, for video
        /// calls or when the peer shares video. IsFullscreen is checked again inside the
        /// main-thread call, so a toggle made during the delay is not reversed.
        /// </summary>
        private async void HideUI()
        {
            if (IsVideo || streams.HasShareVideo)
            {
                await System.Threading.Tasks.Task.Delay(1000);
                MainThread.BeginInvokeOnMainThread(() =>
                {
                    if (!fullscreen.IsFullscreen)
                        fullscreen.ToggleFullscreenMode();
                });
            }
        }

        /// <summary>
        /// Only video calls leave fullscreen here; an audio call showing shared video stays as it
        /// is.
        /// </summary>
        private void ShowUI()
        {
            if (IsVideo)
            {
                if (fullscreen.IsFullscreen)
                    fullscreen.ToggleFullscreenMode();
            }
        }

        /// <summary>
        /// On API levels below 27 the lock-screen behaviour comes from window flags; newer levels
        /// use the activity methods and also ask the keyguard to dismiss. Order matters here.
        /// Streams must exist before audio, which takes its video state, and audio must exist
        /// before UpdateAudioMenu(null). isInitialized is set last, so PostInit only runs on a
        /// complete UI.
        /// </summary>
        private void InitUI()
        {
            Shared.Globals.Notify.RemoveCallNotification(userId, friendId);

            if ((int)Build.VERSION.SdkInt < 27)
                Window.AddFlags(WindowManagerFlags.ShowWhenLocked | WindowManagerFlags.TurnScreenOn);
            else
            {
                SetTurnScreenOn(true);
                SetShowWhenLocked(true);

                var keyguardManager = (KeyguardManager)GetSystemService(KeyguardService);
                keyguardManager.RequestDismissKeyguard(this, null);
            }
            Window.AddFlags(WindowManagerFlags.KeepScreenOn);

            peerHandler.OnCallError += HandleCallError;
            if (IsVideo)
            {
                firstRenderer = FindViewById<SmallRenderer>(Resource.Id.video_firstrenderer);
                secondRenderer = FindViewById<SmallRenderer>(Resource.Id.video_secondrenderer);
            }
            fullscreenRenderer = FindViewById<FullRenderer>(Resource.Id.video_fullscreenrenderer);
            // For audio calls both small renderers are passed as null.
            streams = new StreamHandler(this, fullscreenRenderer, firstRenderer, secondRenderer, IsVideo);

            audio = new AudioHandler(this, streams.LocalVideoEnabled && streams.VideoCallEnabled, this);
            if (IsVideo)
            {
                firstRenderer.Click += SwitchToFullscreen;
                secondRenderer.Click += SwitchToFullscreen;
                orientationListner = new OrientationListner(this, streams);
                // Orientation tracking is enabled only when the device can report orientation.
                if (orientationListner.CanDetectOrientation())
                    orientationListner.Enable();
            }
            else
            {
                var powerManager = (PowerManager)GetSystemService(PowerService);
                wakeLock = powerManager.NewWakeLock(WakeLockFlags.ProximityScreenOff, LocalClassName);
            }

            var toolbar = this.SetToolBar(false, false, false);
            fullscreen = new FullscreenHelper(this, toolbar);
            fullscreen.OnFullscreenChanged += FullscreenChanged;
            fullscreenRenderer.Click += (sender, e) =>
            {
                HandleFullscreen();
            };

            LoadProfileImage(Resource.Id.profileIcon, ifUIHelper.DPToPixel(4), "AAAAAA");

            var btnSwitchHangupCall = FindViewById<ImageButton>(Resource.Id.switch_hangup_call_button);
            btnSwitchHangupCall.Click += Hangup;
            btnSwitchHangupCall.SetImageDrawable(IconHelper.Drawable(this, Typeface.GoogleMaterial.Icon.GmdCallEnd, 36, Android.Resource.Color.White, 0));

            var micButton = FindViewById<ImageButton>(Resource.Id.switch_audio_mic_button);
            micButton.Click += ToggleMute;
            micButton.SetImageDrawable(IconHelper.Drawable(this, Typeface.GoogleMaterial.Icon.GmdMic, 24, IsVideo ? Android.Resource.Color.Black : Android.Resource.Color.White, 0));

            if (IsVideo)
            {
                var camButton = FindViewById<ImageButton>(Resource.Id.switch_video_camera_button);
                camButton.Click += ToggleVideo;
                camButton.Visibility = (streams.LocalVideoEnabled && streams.VideoCallEnabled) ? ViewStates.Visible : ViewStates.Gone;
                camButton.SetImageDrawable(IconHelper.Drawable(this, streams.LocalVideoEnabled && streams.VideoCallEnabled ? Typeface.GoogleMaterial.Icon.GmdVideocam : Typeface.GoogleMaterial.Icon.GmdVideocamOff, 18, Android.Resource.Color.Black, 0));
            }
            else
            {
                var audioButton = FindViewById<ImageButton>(Resource.Id.switch_audio_button);
                audioButton.Click += AudioSourceClick;
                UpdateAudioMenu(null);
            }

            layoutCall = FindViewById<LinearLayout>(Resource.Id.layout_call);
            lblCallState = FindViewById<TextView>(Resource.Id.lblCallState);
            isInitialized = true;
        }

        /// <summary>
        /// Reached from OnPostCreate and OnRequestPermissionsResult, and skipped until InitUI has
        /// run. The caller shows "Calling", arms the calling sound with a two-minute limit and
        /// sends the call with its video state. The other side connects instead.
        /// </summary>
        private void PostInit()
        {
            if (isInitialized)
            {
                if (wakeLock != null)
                {
                    if (!wakeLock.IsHeld)
                        wakeLock.Acquire();
                }

                Shared.Globals.Notify.OnCalling(userId, friendId, streams.LocalVideoEnabled);

                if (!isCaller)
                    Connect();
                else
                {
                    lblCallState.Text = Torrobex.Resources.Strings.GlobalResources.Calling;
                    PlayRingerErrorSound(Resource.Raw.calling, 120000);
                    peerHandler.SendCall(streams.LocalVideoEnabled);
                }
            }
        }

        /// <summary>
        /// Runs on a tap of the full-screen renderer. In fullscreen with a shared video, the tap
        /// only fades the buttons in or out and stays fullscreen; otherwise it toggles fullscreen.
        /// </summary>
        private void HandleFullscreen()
        {
            if (fullscreen.IsFullscreen && streams.HasShareVideo)
                FullscreenChanged(!isFullscreen);
            else
                fullscreen.ToggleFullscreenMode();
        }

        /// <summary>
        /// Raised by FullscreenHelper and also called directly from HandleFullscreen. Hiding fades
        /// the buttons out over 300 ms and then sets them Gone. Showing makes them visible first so
        /// the fade-in can be seen. It does nothing once streams has been released.
        /// </summary>
        private void FullscreenChanged(bool isFullscreen)
        {
            if (streams != null)
            {
                this.isFullscreen = isFullscreen;

                var buttonLayout = FindViewById<LinearLayout>(Resource.Id.button_layout);
                if (buttonLayout != null)
                {
                    if (isFullscreen)
                    {
                        var run = new ButtonRunnable(buttonLayout);
                        buttonLayout.Animate().Alpha(0f).SetDuration(300)
                            .WithEndAction(run);
                    }
                    else
                    {
                        buttonLayout.Visibility = ViewStates.Visible;
                        buttonLayout.Animate().Alpha(1f).SetDuration(300);
                    }
                }
            }
        }

        /// <summary>
        /// A Java runnable for WithEndAction. It sets the faded bar to Gone, so it no longer takes
        /// space or touches.
        /// </summary>
        private class ButtonRunnable : Shared.BaseClass, Java.Lang.IRunnable
        {
            private readonly LinearLayout buttonLayout;

            public ButtonRunnable(LinearLayout buttonLayout)
            {
                this.buttonLayout = buttonLayout;
            }

            public void Run()
            {
                buttonLayout.Visibility = ViewStates.Gone;
            }
        }

        /// <summary>
        /// Sensor readings come in often, but the preview is resized only when the navigation bar
        /// position actually changes. position starts at the enum's default value, so the first
        /// reading that differs from it triggers a resize.
        /// </summary>
        private class OrientationListner : OrientationEventListener
        {
            private readonly StreamHandler streams;
            private Common.NavigationBarPositions position;

            internal OrientationListner(Activity activity, StreamHandler streams) : base(activity)
            {
                this.streams = streams;
            }

            public override void OnOrientationChanged(int orientation)
            {
                var newPosition = Common.AndroidHelper.NavigationBarPosition();
                if (position != newPosition)
                {
                    position = newPosition;
                    streams.SetPreviewDimensions(position);
                }
            }
        }

        /// <summary>
        /// Registered enabled, so it catches every back press, and its empty handler makes back do
        /// nothing. The call ends only through hang-up, errors, timers or the remote side.
        /// </summary>
        private class BackPressed : AndroidX.Activity.OnBackPressedCallback
        {
            public BackPressed() : base(true)
            {

            }
            public override void HandleOnBackPressed()
            {
            }
        }

        /// <summary>
        /// Reads through streams, so it is only valid between InitUI and EndCall.
        /// </summary>
        public MediaStream LocalStream => streams.LocalMedias.Stream;

        /// <summary>
        /// When StreamHandler reports a change, a video call refreshes the remote video display. An
        /// audio call that now shows a shared video hides the call layout, goes fullscreen and
        /// releases the proximity lock so the screen stays on.
        /// </summary>
        public void OnAddRemoteStream(MediaStream remoteStream)
        {
            MainThread.BeginInvokeOnMainThread(() =>
            {
                var changed = streams.AddRemoteStream(remoteStream);
                if (changed)
                {
                    if (IsVideo)
                        OnToggleRemoteVideo(streams.HasRemoteVideo);
                    else
                    {
                        SetCallLayoutVisiblity(!streams.HasShareVideo);
                        if (streams.HasShareVideo)
                        {
                            HideUI();
                            if (wakeLock != null)
                            {
                                if (wakeLock.IsHeld)
                                    wakeLock.Release();
                            }
                        }
                    }
                }
            });
        }

        /// <summary>
        /// A video call stops the elapsed-time timer right away, off the main thread. For an audio
        /// call whose shared video is gone, the call layout returns, fullscreen is left and the
        /// proximity lock is taken again.
        /// </summary>
        public void OnRemoveRemoteStream(MediaStream remoteStream, MediaStreamTrack track)
        {
            if (IsVideo)
                CloseSessionTimer();

            MainThread.BeginInvokeOnMainThread(() =>
            {
                streams.RemoveRemoteStream(remoteStream, track);
                if (!IsVideo)
                {
                    SetCallLayoutVisiblity(!streams.HasShareVideo);
                    if (!streams.HasShareVideo)
                    {
                        if (fullscreen.IsFullscreen)
                            fullscreen.ToggleFullscreenMode();
                        if (wakeLock != null)
                        {
                            if (!wakeLock.IsHeld)
                                wakeLock.Acquire();
                        }
                    }
                }
            });
        }

        /// <summary>
        /// Stopping the ringer first keeps the unanswered-call timer from ending a connected call.
        /// connectionTime is reset on every connection, so after a reconnect the shown and saved
        /// duration counts from the latest connection. A session timer is started only when none is
        /// running.
        /// </summary>
        public void OnConnected()
        {
            CloseRinger();
            peerHandler.CloseReconnect();
            connectionTime = DateTime.UtcNow;

            if (streams.LocalVideoEnabled && streams.VideoCallEnabled)
            {
                MainThread.BeginInvokeOnMainThread(() =>
                {
                    layoutCall.Visibility = ViewStates.Gone;
                    lblCallState.Text = string.Empty;
                });
            }

            peerHandler.SendVideoState(streams.LocalVideoEnabled);
            HideUI();
            if (sessionTimer == null)
            {
                sessionTimer = new Timer(1000) { AutoReset = false };
                sessionTimer.Elapsed += OnSessionTimer;
                sessionTimer.Start();
            }
        }

        /// <summary>
        /// A null result from IsConnected means the link to this contact is gone, so a reconnect is
        /// tried instead of the base handling.
        /// </summary>
        public override void OnConnectionChanged()
        {
            if (Shared.Globals.Client.IsConnected(userId, friendId) == null)
                TryReconnect();
            else
                base.OnConnectionChanged();
        }

        public void OnCloseConnection()
        {
            TryReconnect();
        }

        public void OnIsInCall()
        {
            // Shows the busy message with the contact's name; like every path through
            // ShowCallError, it ends the call after five seconds.
            ShowCallError(string.Format(Torrobex.Resources.Strings.GlobalResources.Talking, friend.Name));
        }

        public void OnCallNotSupported(bool videoEnabled)
        {
            ShowCallError(string.Format(videoEnabled ? Torrobex.Resources.Strings.GlobalResources.VideoCallNotSupported : Torrobex.Resources.Strings.GlobalResources.AudioCallNotSupported, friend.Name));
        }

        public void OnIsRejectedCall()
        {
            ShowCallError(string.Format(Torrobex.Resources.Strings.GlobalResources.RejectedCall, friend.Name));
        }

        /// <summary>
        /// The layout changes only when StreamHandler reports that the remote video state actually
        /// changed.
        /// </summary>
        public void OnToggleRemoteVideo(bool videoEnabled)
        {
            MainThread.BeginInvokeOnMainThread(() =>
            {
                var hasVideo = streams.ToggleRemoteVideo(videoEnabled, out bool changed);
                if (changed)
                    SetCallLayoutVisiblity(hasVideo);
            });
        }

        /// <summary>
        /// Passes remoteCanceled as true so no stop message is sent back to the side that sent it.
        /// </summary>
        public void OnStopCall()
        {
            MainThread.BeginInvokeOnMainThread(() =>
            {
                EndCall(true);
            });
        }

        /// <summary>
        /// The non-caller side's half of reconnection; the caller starts it in TryReconnect.
        /// </summary>
        public void OnReconnect()
        {
            if (!isCallStopped && !isCaller)
            {
                MainThread.BeginInvokeOnMainThread(() =>
                {
                    Connect();
                });
            }
        }

        /// <summary>
        /// Runs EndCall again. After an earlier hang-up isCallStopped is already true, so no second
        /// record is saved. Listener registration and VideoHelper.Video are cleared before
        /// base.OnDestroy.
        /// </summary>
        protected override void OnDestroy()
        {
            EndCall(false);
            if (orientationListner != null)
            {
                orientationListner.Disable();
            }
            if (wakeLock != null)
            {
                if (wakeLock.IsHeld)
                    wakeLock.Release();
            }
            Shared.CallHelper.Unregister(this);
            Shared.VideoHelper.Video = null;
            base.OnDestroy();
        }

        /// <summary>
        /// Handles the audio-call popup. Only the button icon is refreshed afterwards, and unknown
        /// ids fall through to the base options handler.
        /// </summary>
        public bool OnMenuItemClick(IMenuItem item)
        {
            switch (item.ItemId)
            {
                case Resource.Id.menu_audio_internal:
                    audio.SetAudioMode(Shared.AudioMode.Headset);
                    break;
                case Resource.Id.menu_audio_speaker:
                    audio.SetAudioMode(Shared.AudioMode.Speaker);
                    break;
                case Resource.Id.menu_audio_headset:
                    audio.SetAudioMode(Shared.AudioMode.Internal);
                    break;
                case Resource.Id.menu_audio_bluetooth:
                    audio.SetAudioMode(Shared.AudioMode.Bluetooth);
                    break;
                default:
                    return base.OnOptionsItemSelected(item);
            }

            UpdateAudioMenu(null);
            return true;
        }

        /// <summary>
        /// Only video calls keep the toolbar menu; audio calls use the popup.
        /// </summary>
        public override bool OnCreateOptionsMenu(IMenu menu)
        {
            if (IsVideo)
            {
                IconHelper.PrepareMediaMenu(this, menu);
                audioMenu = menu;
            }

            return base.OnCreateOptionsMenu(menu);
        }

        public override bool OnPrepareOptionsMenu(IMenu menu)
        {
            if (IsVideo)
                InitializeMediaMenu();

            return base.OnPrepareOptionsMenu(menu);
        }

        /// <summary>
        /// Switching the camera updates its own icon after the async switch, so the route menu
        /// refresh is skipped for it.
        /// </summary>
        public override bool OnOptionsItemSelected(IMenuItem item)
        {
            var updateAudioMenu = true;
            switch (item.ItemId)
            {
                case Resource.Id.menu_camera_direction:
                    updateAudioMenu = false;
                    SwitchCamera();
                    break;
                case Resource.Id.menu_audio_internal:
                    audio.SetAudioMode(Shared.AudioMode.Headset);
                    break;
                case Resource.Id.menu_audio_speaker:
                    audio.SetAudioMode(Shared.AudioMode.Speaker);
                    break;
                case Resource.Id.menu_audio_headset:
                    audio.SetAudioMode(Shared.AudioMode.Internal);
                    break;
                case Resource.Id.menu_audio_bluetooth:
                    audio.SetAudioMode(Shared.AudioMode.Bluetooth);
                    break;
                default:
                    return base.OnOptionsItemSelected(item);
            }

            if (updateAudioMenu)
                UpdateMediaMenu();

            return true;
        }

        /// <summary>
        /// Video calls rebuild the toolbar menu so newly connected or removed routes show at once.
        /// Audio calls do nothing here, because the popup reads the device state each time it
        /// opens.
        /// </summary>
        public void AudioDeviceStateChanged()
        {
            if (IsVideo)
                InitializeMediaMenu();
        }
    }
}
