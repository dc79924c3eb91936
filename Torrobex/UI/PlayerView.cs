/*
 * Audio player control on PlayerBase with stop, play, pause and 10 second skip buttons. It owns
 * one MediaPlayer made in Initialize; setting Filename loads and prepares the file synchronously
 * and updates the duration label and seekbar range. SetButtons recomputes each button's enabled
 * state and icon color from IsPlaying after every state change. startTime is the position the skip
 * buttons count from, reset by SetStop, and finalTime is the duration. DisposePlayer nulls the
 * player, so a second call does nothing.
 */
using System;
using Android.Content;

using Android.Graphics;
using Android.Graphics.Drawables;
using Android.Media;
using Android.OS;
using Android.Runtime;
using AndroidX.Core.Content;
using Android.Views;
using Android.Widget;
using Android.Util;

using Com.Elretia.Iconics.Typeface;
using Com.Elretia.Typeface;

using Torrobex.Common;
using Torrobex.Communication;
using Torrobex.Shared;
using Torrobex.Logs;

namespace Torrobex.UI
{
	internal class PlayerView : PlayerBase
	{
		/// <summary>
		/// Milliseconds, the unit of MediaPlayer positions.
		/// </summary>
		private readonly int seekTime = 10 * 1000;

		private ImageView imgBack;
		private ImageButton btnStop;
		private ImageButton btnBack;
		private ImageButton btnPlay;
		private ImageButton btnPause;
		private ImageButton btnForward;

		/// <summary>
		/// These hold color resource ids, resolved through ContextCompat when drawn.
		/// </summary>
		private int disabledColor = Resource.Color.abc_secondary_text_material_light;
		private int foregroundColor = Resource.Color.abc_primary_text_material_light;
		private IIcon backImage;

		private string filename;
		private PlayerMode mode;


		/// <summary>
		/// When playback ends the player rewinds to the start.
		/// </summary>
		private void MediaPlayerCompletion(object sender, EventArgs e)
		{
			SetStop();
		}

		private void SetColors()
		{
			SetButtons();
			Color foreColor = new(ContextCompat.GetColor(Context, foregroundColor));
			lblDuration.SetTextColor(foreColor);
			lblPosition.SetTextColor(foreColor);
			seekbar.Thumb.SetColorFilter(foreColor, PorterDuff.Mode.SrcIn);
			seekbar.ProgressDrawable.SetColorFilter(foreColor, PorterDuff.Mode.SrcIn);
		}

		private void StartPlay()
		{
			player.Start();
			progressTimer.Start();
			SetButtons();
		}

		private void SetStop()
		{
			progressTimer.Stop();

			// Resetting startTime makes the next skip count from zero.
			startTime = 0;
			player.SeekTo(0);
			SetButtons();
			ShowProgress();
		}

		private void SetButtons()
		{
			btnStop.Enabled = player != null && player.IsPlaying;
			btnBack.Enabled = player != null && player.IsPlaying;
			btnPause.Enabled = player != null && player.IsPlaying;
			btnForward.Enabled = player != null && player.IsPlaying;
			// Play is enabled only when idle with a file loaded; a failed load clears the file
			// name.
			btnPlay.Enabled = player != null && player.IsPlaying == false && string.IsNullOrWhiteSpace(filename) == false;
			btnStop.SetImageDrawable(IconHelper.Drawable(Context, GoogleMaterial.Icon.GmdStop, 22, btnStop.Enabled ? foregroundColor : disabledColor));
			btnBack.SetImageDrawable(IconHelper.Drawable(Context, GoogleMaterial.Icon.GmdReplay10, 24, btnBack.Enabled ? foregroundColor : disabledColor));
			btnPlay.SetImageDrawable(IconHelper.Drawable(Context, GoogleMaterial.Icon.GmdPlayArrow, 22, btnPlay.Enabled ? foregroundColor : disabledColor));
			btnPause.SetImageDrawable(IconHelper.Drawable(Context, GoogleMaterial.Icon.GmdPause, 22, btnPause.Enabled ? foregroundColor : disabledColor));
			btnForward.SetImageDrawable(IconHelper.Drawable(Context, GoogleMaterial.Icon.GmdForward10, 24, btnForward.Enabled ? foregroundColor : disabledColor));
		}

		private void ShowBackImage()
		{
			// The background icon is drawn in the disabled color; a null icon clears it.
			imgBack.SetImageDrawable(backImage == null ? null : IconHelper.Drawable(Context, backImage, 0, disabledColor));
		}

		private void SetDisabledColors()
		{
			SetButtons();
			ShowBackImage();
		}

		private void SetBackImage(IIcon Value)
		{
			backImage = Value;
			ShowBackImage();
		}

		private void SetDisabledColor(int Value)
		{
			disabledColor = Value;
			SetDisabledColors();
		}

		private void SetForegroundColor(int Value)
		{
			foregroundColor = Value;
			SetColors();
		}

		private void SetMode(PlayerMode Value)
		{
			mode = Value;
			// Mini mode hides the skip buttons; only Full shows them.
			btnBack.Visibility = mode == PlayerMode.Full ? ViewStates.Visible : ViewStates.Gone;
			btnForward.Visibility = mode == PlayerMode.Full ? ViewStates.Visible : ViewStates.Gone;
		}

		private void SetFilename(string Value)
		{
			filename = Value;
			if (player.IsPlaying)
			{
				try
				{
					player.Stop();
				}
				catch { }
				SetStop();
			}
			try
			{
				player.SetDataSource(filename);
				player.Prepare();
			}
			catch
			{
				// A failed load clears the file name, which keeps Play disabled.
				filename = null;
			}
			// Duration is in milliseconds; e.g. 95000 becomes a 1 min 35 s TimeSpan for the label
			// and the seekbar maximum.
			finalTime = player.Duration;
			var later = new TimeSpan(0, 0, 0, 0, finalTime);
			lblDuration.Text = later.ToString(Shared.Globals.Timeformat);
			seekbar.Max = finalTime;
			ShowProgress();
			SetButtons();
		}

		private void BtnStopClick(object sender, EventArgs e)
		{
			StopPlayer();
		}

		private void BtnBackClick(object sender, EventArgs e)
		{
			if (player != null && player.IsPlaying)
			{
				// E.g. startTime 25000 seeks to 15000; a negative result clamps to 0.
				int newStartTime = startTime - seekTime;
				if (newStartTime <= 0)
				{
					player.SeekTo(0);
				}
				else
				{
					startTime = newStartTime;
					player.SeekTo(startTime);
				}
			}
		}

		private void BtnPlayClick(object sender, EventArgs e)
		{
			StartPlay();
		}

		private void BtnPauseClick(object sender, EventArgs e)
		{
			progressTimer.Stop();
			if (player != null && player.IsPlaying)
			{
				// The paused position is kept so the skip buttons count from it.
				startTime = player.CurrentPosition;
				player.Pause();
			}
			SetButtons();
		}

		private void BtnForwardClick(object sender, EventArgs e)
		{
			if (player != null && player.IsPlaying)
			{
				int newStartTime = startTime + seekTime;
				// E.g. with finalTime 95000 and startTime 90000, the result is past the end, so it
				// seeks to 95000.
				if (newStartTime > finalTime)
				{
					player.SeekTo(finalTime);
				}
				else
				{
					startTime = newStartTime;
					player.SeekTo(startTime);
				}
			}
		}

		protected override void Initialize()
		{
			// Inflating first makes the child views looked up below exist.
			Inflate(Context, Resource.Layout.playerview, this);
			base.Initialize();

			imgBack = FindViewById<ImageView>(Resource.Id.imgBack);
			btnStop = FindViewById<ImageButton>(Resource.Id.btnStop);
			btnBack = FindViewById<ImageButton>(Resource.Id.btnBack);
			btnPlay = FindViewById<ImageButton>(Resource.Id.btnPlay);
			btnPause = FindViewById<ImageButton>(Resource.Id.btnPause);
			btnForward = FindViewById<ImageButton>(Resource.Id.btnForward);
			player = new MediaPlayer();
			player.Completion += MediaPlayerCompletion;

			// SetColors calls SetButtons, which reads the buttons and player, so it runs after
			// they are set.
			SetColors();
			btnStop.Click += BtnStopClick;
			btnBack.Click += BtnBackClick;
			btnPlay.Click += BtnPlayClick;
			btnPause.Click += BtnPauseClick;
			btnForward.Click += BtnForwardClick;
		}

		public PlayerView(Context context) : base(context)
		{
			Initialize();
		}

		public PlayerView(Context context, IAttributeSet attrs)
			: base(context, attrs)
		{
			Initialize();
		}

		public PlayerView(Context context, IAttributeSet attrs, int defStyle)
			: base(context, attrs, defStyle)
		{
			Initialize();
		}

		protected override void Dispose(bool disposing)
		{
			// Also releases the player; if DisposePlayer already ran, as from
			// PlayerFragment.OnDestroy, this does nothing.
			base.Dispose(disposing);

			DisposePlayer();
		}

		internal string Filename
		{
			get
			{
				return filename;
			}
			set
			{
				SetFilename(value);
			}
		}

		internal int DisabledColor
		{
			get
			{
				return disabledColor;
			}
			set
			{
				SetDisabledColor(value);
			}
		}

		internal int ForegroundColor
		{
			get
			{
				return foregroundColor;
			}
			set
			{
				SetForegroundColor(value);
			}
		}

		internal IIcon BackImage
		{
			get
			{
				return backImage;
			}
			set
			{
				SetBackImage(value);
			}
		}

		internal PlayerMode Mode
		{
			get
			{
				return mode;
			}
			set
			{
				SetMode(value);
			}
		}

		internal int CurrentPosition
		{
			get
			{
				// Returns 0 once the player is disposed.
				return player == null ? 0 : player.CurrentPosition;
			}
		}

		internal void StartPlayer(int FromPosition)
		{
			player.SeekTo(FromPosition);
			StartPlay();
		}

		internal void StopPlayer()
		{
			if (player != null && player.IsPlaying)
			{
				// Pause plus SetStop's rewind keeps the player prepared, so Play works again
				// without reloading.
				player.Pause();
				SetStop();
			}
		}

		internal void DisposePlayer()
		{
			if (player != null)
			{
				// The progress timer is stopped first so it no longer runs after the player is
				// released.
				progressTimer?.Stop();
				if (player.IsPlaying)
				{
					player.Stop();
				}
				player.Release();
				player.Dispose();
				player = null;
			}
		}
	}
}
