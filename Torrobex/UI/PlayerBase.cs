/*
 * Base layout for a media player view that shows a MediaPlayer's position in a label and a
 * seekbar. Initialize finds the child views and sets up a repeating 100 ms timer whose ticks are
 * posted to the UI thread to refresh the progress display. A drag on the seekbar seeks the player
 * only while it is playing. Initialize needs the child views to exist already, and it creates the
 * timer without starting it.
 */
using Android.Content;
using Android.Content.Res;
using Android.Media;
using Android.Util;
using Android.Views;
using Android.Widget;
using Torrobex.Shared;
using System;
using System.Timers;

using AndroidX.AppCompat.Widget;
using AndroidX.Core.Content;
using static Android.Widget.SeekBar;

namespace Torrobex.UI
{
    class PlayerBase : LinearLayout
    {
        #region Fields

        protected TextView lblPosition;
        protected TextView lblDuration;

        protected AppCompatSeekBar seekbar;

        protected MediaPlayer player;
        /// <summary>
        /// Last known position in milliseconds; it is the value shown while the player is null or
        /// paused.
        /// </summary>
        protected int startTime = 0;
        protected int finalTime = 0;

        protected Timer progressTimer;

        #endregion

        #region Callbacks

        void PlayTimerElapsed(object sender, ElapsedEventArgs e)
        {
            // Timer events fire on a thread-pool thread, so the view update is posted to the UI
            // thread.
            Post(ShowProgress);
        }

        protected void ShowProgress()
        {
            if (player != null && player.IsPlaying) startTime = player.CurrentPosition;

            // For example, a startTime of 65000 gives a span of 1 minute 5 seconds.
            var timeSpan = new TimeSpan(0, 0, 0, 0, startTime);

            lblPosition.Text = timeSpan.ToString(Globals.Timeformat);

            seekbar.Progress = startTime;
        }

        protected virtual void Initialize()
        {
            lblPosition = FindViewById<TextView>(Resource.Id.lblPosition);
            lblDuration = FindViewById<TextView>(Resource.Id.lblDuration);

            seekbar = FindViewById<AppCompatSeekBar>(Resource.Id.seekbar);
            seekbar.SetThumb(ContextCompat.GetDrawable(Context, Resource.Drawable.ic_seekbar_thumb));
            seekbar.ProgressChanged += SeekbarProgressChanged;

            // The interval is in milliseconds, so the display refreshes about ten times a second.
            progressTimer = new Timer(100);

            progressTimer.AutoReset = true;
            progressTimer.Elapsed += PlayTimerElapsed;
        }

        protected void SeekbarProgressChanged(object sender, ProgressChangedEventArgs e)
        {
            if (e.FromUser)
            {
                if (player == null || !player.IsPlaying)
                {
                    // When nothing is playing, this snaps the thumb back to the last known
                    // position, undoing the user's drag.
                    seekbar.Progress = startTime;
                    return;
                }

                player.SeekTo(e.Progress);
            }
        }

        #endregion

        #region Construct

        public PlayerBase(Context context) : base(context)
        {
        }

        public PlayerBase(Context context, IAttributeSet attrs) : base(context, attrs)
        {
        }

        public PlayerBase(Context context, IAttributeSet attrs, int defStyle) : base(context, attrs, defStyle)
        {
        }

        #endregion
    }
}
