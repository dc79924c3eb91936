/*
 * Routes call audio on Android between earpiece, loudspeaker, wired or USB headset and Bluetooth
 * headset for as long as one instance lives. The constructor saves the current AudioManager
 * settings and switches to communication mode with transient voice-call focus. It then probes
 * which headsets are present and registers a HeadsetReceiver, whose callbacks re-probe and pass
 * the before and after state to HandleHeadsetChange. AudioMode, IsWiredConnected and
 * IsBluetoothConnected are the shared state these steps read and write. Dispose unregisters the
 * receiver and writes the saved settings back, so it must be called when the call ends.
 */
using System;
using Android.Bluetooth;
using Android.Content;
using Android.Media;
using Android.Runtime;
using Torrobex.Shared;

namespace Torrobex.UI
{
	internal class AudioHandler : IDisposable, IHeadsetStateChanged
	{
        /// <summary>
        /// Snapshot of the settings found at construction; Dispose writes these back.
        /// </summary>
        private readonly Mode origMode;
        private readonly bool origScoOn;
        private readonly Context context;
        private readonly bool enableVideo;
        private readonly bool origIsMuted;
        private readonly bool origSpeakerOn;
        private readonly AudioManager audio;
        private readonly BluetoothAdapter bluetooth;
		private readonly HeadsetReceiver headSetReceiver;
		private readonly IAudioDeviceStateChanged deviceListner;
		
		/// <summary>
		/// Acts only when a headset's connection actually flipped, so repeated broadcasts with no
		/// change do nothing. A newly connected device takes over at once. A disconnect re-picks
		/// the default only when that device was the active route: unplugging a wired headset while
		/// Bluetooth is in use leaves Bluetooth alone. The listener is told about every flip either
		/// way.
		/// </summary>
		private void HandleHeadsetChange(bool isCurrentConnected, bool isNewConnected, AudioMode checkMode)
        {
			if(isCurrentConnected != isNewConnected)
			{
				if(isNewConnected)
				{
					SetAudioMode(checkMode);
				}
				else if(AudioMode == checkMode)
				{
					SetDefaultAudioMode();
				}
				
				deviceListner?.AudioDeviceStateChanged();
			}
        }

        /// <summary>
        /// Any wired headset or USB audio device among all input and output devices counts as
        /// wired. The flag is cleared first, so a removed device reads as disconnected.
        /// </summary>
        private void CheckWiredState()
        {
	        IsWiredConnected = false;
	        
	        var devices = audio.GetDevices(GetDevicesTargets.All);
	        
	        foreach(var device in devices)
	        {
		        if (device.Type == AudioDeviceType.WiredHeadset || device.Type == AudioDeviceType.UsbDevice)
		        {
			        IsWiredConnected = true;
		        }
	        }
        }

        private void CheckBluetoothState()
        {
	        // A device with no Bluetooth adapter is treated as having no Bluetooth headset.
	        IsBluetoothConnected =  bluetooth != null && bluetooth.GetProfileConnectionState(ProfileType.Headset) == ProfileState.Connected;
        }

        private void SetDefaultAudioMode()
        {
	        // Priority is Bluetooth, then wired headset, then loudspeaker for video calls,
	        // otherwise the earpiece; with both headsets connected, Bluetooth wins.
	        SetAudioMode((IsBluetoothConnected ? AudioMode.Bluetooth : IsWiredConnected ? AudioMode.Headset : enableVideo ? AudioMode.Speaker : AudioMode.Internal));
        }
        
		internal AudioHandler(Context context, bool enableVideo, IAudioDeviceStateChanged deviceListner)
		{
            this.context = context;
            this.enableVideo = enableVideo;
            this.deviceListner = deviceListner;

            audio = (AudioManager)this.context.GetSystemService(Context.AudioService);
            
            // Saved before any change below, so Dispose can restore what was set before the call.
            origMode = audio.Mode;
            origScoOn = audio.BluetoothScoOn;
            origIsMuted = audio.MicrophoneMute;
            origSpeakerOn = audio.SpeakerphoneOn;

            audio.RequestAudioFocus(null, Stream.VoiceCall, AudioFocus.GainTransient);

            if (audio.Mode != Mode.InCommunication)
            {
                audio.Mode = Mode.InCommunication;
            }
            
            audio.MicrophoneMute = false;

            var manager = (BluetoothManager)this.context.GetSystemService(Context.BluetoothService);
            bluetooth = manager.Adapter;
            
            // Probed before the receiver is registered, so the first broadcast is compared against
            // a real baseline.
            CheckWiredState();
            CheckBluetoothState();

            headSetReceiver = new HeadsetReceiver(this);
            
            var intent = new IntentFilter();
            
            intent.AddAction(AudioManager.ActionHeadsetPlug);
            intent.AddAction(BluetoothHeadset.ActionConnectionStateChanged);
            
            this.context.RegisterReceiver(headSetReceiver, intent);
            
            SetDefaultAudioMode();
        }
		
		#region IDisposable Support
		/// <summary>
		/// Each step has its own catch, so a failure in one still lets the later restore steps run.
		/// Unregistering comes first so that no headset broadcast re-routes audio while the saved
		/// values are written back.
		/// </summary>
		public void Dispose()
		{
			try
			{
				context.UnregisterReceiver(headSetReceiver);
			}
			catch
			{
				/* ignore */
			}

			try
			{
                audio.SpeakerphoneOn = origSpeakerOn;
                audio.MicrophoneMute = origIsMuted;
                audio.BluetoothScoOn = origScoOn;
                if(origScoOn) audio.StartBluetoothSco(); else audio.StopBluetoothSco();
				audio.Mode = origMode;
			}
			catch
			{
				/* ignore */
			}
			
			try
			{
				audio.AbandonAudioFocus(null);
			}
			catch
			{
			}
			
			try
			{
				audio.Dispose();
			}
			catch
			{
			}
		}
		#endregion

		internal AudioMode AudioMode { get; private set; }
		internal bool IsWiredConnected { get; private set; }
		internal bool IsBluetoothConnected { get; private set; }
		
		/// <summary>
		/// The mode is stored before AudioManager is touched. Headset and Internal apply identical
		/// settings and differ only in the stored AudioMode, which HandleHeadsetChange compares on
		/// disconnect.
		/// </summary>
		internal void SetAudioMode(AudioMode newMode)
		{
			AudioMode = newMode;
			
			switch(AudioMode)
			{
				case AudioMode.Speaker:
					audio.SpeakerphoneOn = true;
					audio.BluetoothScoOn = false;
					audio.StopBluetoothSco();
					break;
					
				case AudioMode.Headset:
				case AudioMode.Internal:
					audio.SpeakerphoneOn = false;
					audio.BluetoothScoOn = false;
					audio.StopBluetoothSco();
					break;
					
				case AudioMode.Bluetooth:
					audio.SpeakerphoneOn = false;
					audio.StartBluetoothSco();
					audio.BluetoothScoOn = true;
					break;
			}
		}

		/// <summary>
		/// HeadsetReceiver calls this on a wired plug broadcast; it re-probes devices and compares
		/// the result with the previous flag.
		/// </summary>
		public void WiredStateChanged()
		{
			var prevConnected = IsWiredConnected;
			
			CheckWiredState();
			
			HandleHeadsetChange(prevConnected, IsWiredConnected, AudioMode.Headset);
		}

		public void BluetoothStateChanged()
		{
			var prevConnected = IsBluetoothConnected;
			
			CheckBluetoothState();
			
			HandleHeadsetChange(prevConnected, IsBluetoothConnected, AudioMode.Bluetooth);
        }
	}
}
