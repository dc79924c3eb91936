using System;
using System.Timers;
using Android.App;
using Android.Content;
using Android.Media;
using Android.OS;
using Android.Provider;
using Android.Runtime;
using Android.Views;
using Android.Widget;
using Torrobex.Data;
using Torrobex.Communication;
using Torrobex.Shared;
using Torrobex.Resources.Strings;

namespace Torrobex.UI
{
    /// <summary>
    /// Common base for incoming-call screens: ringing or vibrating, a two-minute timeout that logs
    /// a missed call, and answer or reject.
    /// </summary>
    internal class CallBaseActivity : CommActivity, ICallListner
    {
        private long ticks;
        private System.Timers.Timer ringerTimer;
        protected bool enableVideo;
        private Vibrator vibrator;
        /// <summary>
        /// Stops both ringtone and vibration. This is safe to call repeatedly, because the vibrator
        /// is cleared after it is cancelled.
        /// </summary>
        private void ResetAudio()
        {
            MediaHandler.Instance.StopPlay();
            if (vibrator != null)
            {
                vibrator.Cancel();
                vibrator = null;
            }
        }

        /// <summary>
        /// Runs on a timer thread, not the UI thread.
        /// </summary>
        private void OnRingerTimer(object sender, ElapsedEventArgs e)
        {
            OnStopCall();
        }

        protected void RejectCall(object sender, EventArgs e)
        {
            ResetAudio();
            peerHandler.SendRejectCall();
            Finish();
        }

        protected void GetCall(object sender, EventArgs e)
        {
            ResetAudio();
            var comFun = new CommonFunctions(this);
            comFun.ReceiveCall(userId, friendId, enableVideo);
            Finish();
        }

        protected void Init()
        {
            Window.AddFlags(WindowManagerFlags.KeepScreenOn | WindowManagerFlags.TurnScreenOn);
            ticks = Intent.GetLongExtra(ActivityConsts.TICKS, 0);
            enableVideo = Intent.GetBooleanExtra(ActivityConsts.ENABLEVIDEO, false);

            // A zen_mode value of 0 means Do Not Disturb is off. The per-user IGNOREDND setting
            // rings anyway.
            var zenModeVal = Settings.Global.GetInt(ContentResolver, "zen_mode");
            var doRing = SettingsDb.GetBoolValue(userId, string.Empty, SettingsDb.IGNOREDND, false);
            if(doRing || zenModeVal == 0)
            {
                var am = (AudioManager)GetSystemService(AudioService);
                if (am.RingerMode == RingerMode.Vibrate)
                {
                    if (Build.VERSION.SdkInt >= BuildVersionCodes.S)
                    {
                        var vibratorManager = (VibratorManager)GetSystemService(VibratorManagerService);
                        vibrator = vibratorManager.DefaultVibrator;
                    }
                    else
                        vibrator = (Vibrator)GetSystemService(VibratorService);
                    // Starts at once, then alternates 500 ms of vibration and 500 ms of pause.
                    // Repeat index 0 loops it until it is cancelled.
                    var pattern = new long[] { 0, 500, 500, 500, 500, 500, 500, 500 };
                    if (Build.VERSION.SdkInt >= BuildVersionCodes.O)
                        vibrator.Vibrate(VibrationEffect.CreateWaveform(pattern, 0));
                    else
                        vibrator.Vibrate(pattern, 0);
                }
                else if (am.RingerMode == RingerMode.Normal || (doRing && zenModeVal != 0))
                {
                    var tonePath = SettingsDb.GetGlobalStringValue(SettingsDb.TONECALLRINGTONE, RingtoneManager.GetDefaultUri(RingtoneType.Ringtone).ToString());
                    MediaHandler.Instance.Play(Android.Net.Uri.Parse(tonePath), true, true);
                }
            }
            // After 120000 ms (two minutes) without an answer, the call is logged as missed. It
            // fires only once.
            ringerTimer = new System.Timers.Timer(120000) { AutoReset = false };
            ringerTimer.Elapsed += OnRingerTimer;
            ringerTimer.Start();
        }

        protected override void OnPostCreate(Bundle savedInstanceState)
        {
            base.OnPostCreate(savedInstanceState);
            CallHelper.Register(this);
        }

        protected override void OnDestroy()
        {
            // The timer is stopped here so it cannot log a missed call after the activity is gone.
            CallHelper.Unregister(this);
            if (ringerTimer != null)
            {
                ringerTimer.Stop();
                ringerTimer.Dispose();
                ringerTimer = null;
            }
            ResetAudio();
            base.OnDestroy();
        }

        public async void OnStopCall()
        {
            ResetAudio();
            // The missed call is saved with the tick value from the intent, which is 0 when that
            // extra is absent.
            await MessagesDb.SaveMessage(new ChatMessage { UserId = userId, TimeTicks = ticks, FriendId = friendId, Message = ConvConsts.MISSEDCALL, Type = enableVideo ? MessageType.VideoCall : MessageType.AudioCall }, false, true, false);
            FormOrNoteHelper.OnNewMessage(new PeerUsers { UserId = userId, FriendId = friendId }, string.Empty, false);
            Globals.Notify.ShowCallNotification(userId, friendId, enableVideo);
            Finish();
        }
    }
}
