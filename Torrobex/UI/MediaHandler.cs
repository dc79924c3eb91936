/*
 * Process-wide singleton that owns at most one MediaPlayer and one MediaRecorder. Every Play or
 * Record call releases the previous instance first, so a new sound cuts off the one playing. A
 * non-looping player releases itself on completion; a looping one plays until StopPlay. Errors
 * while stopping or releasing are swallowed so the field is still cleared. Record reports whether
 * recording started and deletes any partial file if it did not.
 */
using System;
using System.Threading.Tasks;

using Android.App;
using Android.Content;
using Android.Media;
using Android.Net;
using Android.OS;

using Xamarin.Essentials;

using Torrobex.Logs;

using Uri = Android.Net.Uri;

namespace Torrobex.UI
{
	internal class MediaHandler
	{
		private MediaPlayer player;
		private MediaRecorder recorder;

		private static readonly Lazy<MediaHandler> instance = new(() =>
		{
			MediaHandler result = new();

			return result;
		});

		internal static MediaHandler Instance
		{
			get
			{
				return instance.Value;
			}
		}

		private void FreePlayer()
		{
			if (player != null)
			{
				try
				{
					// IsPlaying and Stop can throw in an invalid player state; the separate try
					// lets Release still run.
					if (player.IsPlaying)
					{
						player.Stop();
					}
				}
				catch { }
				try
				{
					player.Release();
					player.Dispose();
				}
				catch { }
				player = null;
			}
		}

		private void FreeRecorder()
		{
			if (recorder != null)
			{
				try
				{
					// Stop throws if the recorder never started or captured no data, so it has its
					// own try.
					recorder.Stop();
				}
				catch { }
				try
				{
					recorder.Release();
					recorder.Dispose();
				}
				catch { }
				recorder = null;
			}
		}

		private void PlayerCompletion(object sender, EventArgs e)
		{
			FreePlayer();
		}

		internal void Play(int soundRes, bool endless = false)
		{
			// Builds a raw resource URI from the package name and the numeric resource id.
			Uri sound = Uri.Parse(string.Format("android.resource://{0}/Raw/{1}", AppInfo.PackageName, soundRes));
			Play(sound, endless);
		}

		internal async Task PlayAndWait(int soundRes, bool endless = false)
		{
			Uri sound = Uri.Parse(string.Format("android.resource://{0}/Raw/{1}", AppInfo.PackageName, soundRes));
			Play(sound, endless);
			try
			{
				// Polls every 100 ms until PlayerCompletion nulls the player; with endless set,
				// this waits until StopPlay.
				while (player != null && player.IsPlaying)
				{
					await Task.Delay(100);
				}
			}
			catch { }
		}

		internal void Play(Uri soundUri, bool endless = false, bool isRingTone = false)
		{
			FreePlayer();
			try
			{
				if (player == null)
				{
#pragma warning disable CA1422 // Érvényesség a platformon
					player = MediaPlayer.Create(Application.Context, soundUri);

					// For ring tones the created player is reset to idle so the ring stream
					// attributes can be applied; Reset clears the source, hence the SetDataSource
					// and Prepare below before Start.
					if (isRingTone)
					{
						player.Reset();
						AudioAttributes attrs = new AudioAttributes.Builder()
							.SetFlags(AudioFlags.None).SetLegacyStreamType(Android.Media.Stream.Ring).Build();
						player.SetAudioAttributes(attrs);
					}
#pragma warning restore CA1422
					player.Completion += PlayerCompletion;
					player.Looping = endless;
					if (isRingTone)
					{
						player.SetDataSource(Application.Context, soundUri);
						player.Prepare();
					}
					player.Start();
				}
			}
			catch
			{
				FreePlayer();
			}
		}

		internal void StopPlay()
		{
			FreePlayer();
		}

		internal bool Record(Context context, string filename)
		{
			FreeRecorder();
			// The constructor taking a context exists only from API 31 (S).
			if ((int)Build.VERSION.SdkInt < (int)BuildVersionCodes.S)
			{
#pragma warning disable CA1422 // Érvényesség a platformon
				recorder = new MediaRecorder();
			}
			else
			{
				recorder = new MediaRecorder(context);
			}
			recorder.SetOutputFile(filename);
			recorder.SetAudioSource(AudioSource.Mic);
			recorder.SetOutputFormat(OutputFormat.Mpeg4);
			recorder.SetAudioEncoder(AudioEncoder.Aac);
#pragma warning restore CA1422

			bool fail = false;
			try
			{
				recorder.Prepare();
			}
			catch
			{
				fail = true;
			}
			if (fail == false)
			{
				try
				{
					recorder.Start();
				}
				catch
				{
					fail = true;
				}
			}
			// On failure the recorder is dropped and any partial file deleted, so false is
			// returned.
			if (fail)
			{
				recorder.Dispose();
				recorder = null;
				if (System.IO.File.Exists(filename))
				{
					try
					{
						System.IO.File.Delete(filename);
					}
					catch { }
				}
			}
			return recorder != null;
		}

		internal void StopRecord()
		{
			FreeRecorder();
		}
	}
}
