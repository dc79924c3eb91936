/*
 * A compact media control pairing a play/pause button, position and duration labels, a seek bar
 * and a type icon, built on PlayerBase's player, timer and time fields. Taps don't start playback
 * here: they ask the MessagesAdapter to start or pause the entry at the stored list position, and
 * assigning the MediaPlayer property is what starts the player at the saved offset, runs the
 * progress timer and flips the icon. InitPlayer must run before the button is used, since it
 * supplies the adapter, position and timing. CreateMicroPlayer places a fresh instance into a
 * container, replacing what was there.
 */
using System;
using Android.Content;
using Android.Graphics;
using Android.Media;
using Android.Util;
using Android.Views;
using Android.Widget;
using AndroidX.Core.Content;
using Com.Elretia.Iconics.Typeface;
using Torrobex.Common;
using Torrobex.Shared;
using Com.Elretia.Typeface;

namespace Torrobex.UI
{
    /// <summary>
    /// Compact player with a PlayPause button, position / duration labels and an image
    /// indicating the kind of Media. Playback is controlled through the MessagesAdapter.
    /// </summary>
    internal class MicroPlayer : PlayerBase
    {
        private ImageView imgType;
        private ImageButton btnPlayPause;
        private LinearLayout ControlLayout;

        /// <summary>
        /// Color resource shared by the button icon, the labels and the seek bar tint.
        /// </summary>
        private readonly int foreColor = Resource.Color.MessageOther;
        private IIcon typeImage;
        /// <summary>
        /// Index of this message in the owning adapter, passed back on every tap.
        /// </summary>
        private int listPosition;
        private MessagesAdapter messages;

        #region Constructors 

        public MicroPlayer(Context context) : base(context)
        {
            Initialize();
        }
        public MicroPlayer(Context context, IAttributeSet attrs) : base(context, attrs)
        {
            Initialize();
        }
        public MicroPlayer(Context context, IAttributeSet attrs, int defStyle) : base(context, attrs, defStyle)
        {
            Initialize();
        }
        #endregion

        #region myMethods 
        private void SetButton(IIcon Icon)
        {
            btnPlayPause.SetImageDrawable(IconHelper.Drawable(Context, Icon, 28, foreColor));
        }

        private void BtnPlayPauseClick(object sender, EventArgs e)
        {
            // No player assigned counts as stopped, so the tap asks to start.
            if (player == null || !player.IsPlaying)
            {
                messages.StartPlaying(listPosition);
            }
            else
            {
                messages.PausePlaying(listPosition);
            }
        }

        private void SetTypeImage(IIcon Value)
        {
            typeImage = Value;
            // A null icon clears the image.
            imgType.SetImageDrawable(typeImage == null ? null : IconHelper.Drawable(Context, typeImage, 28, Resource.Color.DarkNabarText));
        }

        private void SetMediaPlayer(MediaPlayer Value)
        {
            player = Value;
            // Clearing the player stops progress updates and resets the button to play.
            if (player == null)
            {
                progressTimer.Stop();
                SetButton(GoogleMaterial.Icon.GmdPlayArrow);
            }
            else
            {
                // A player already running is left as it is; otherwise playback resumes from
                // startTime.
                if (!player.IsPlaying)
                {
                    player.SeekTo(startTime);
                    player.Start();
                }
                progressTimer.Start();
                SetButton(GoogleMaterial.Icon.GmdPause);
            }
        }
        #endregion

        #region baseOverrides 
        protected override void Initialize()
        {
            // Inflates the layout into this view first, so the base initialisation and the lookups
            // below run against its children.
            View.Inflate(Context, Resource.Layout.view_microplayer, this);

            base.Initialize();
            ControlLayout = FindViewById<LinearLayout>(Resource.Id.layoutControl);
            imgType = FindViewById<ImageView>(Resource.Id.imgType);
            btnPlayPause = FindViewById<ImageButton>(Resource.Id.btnPlayPause);
            SetButton(GoogleMaterial.Icon.GmdPlayArrow);
            btnPlayPause.Click += BtnPlayPauseClick;
            Color Clr = new Color(ContextCompat.GetColor(Context, foreColor));
            lblDuration.SetTextColor(Clr);
            lblPosition.SetTextColor(Clr);
            // The progress line takes the fore color, the thumb its own color resource.
            seekbar.ProgressDrawable.SetColorFilter(Clr, PorterDuff.Mode.SrcIn);
            seekbar.Thumb.SetColorFilter(new Color(ContextCompat.GetColor(Context, Resource.Color.ProgressThumb)), PorterDuff.Mode.SrcIn);
        }

        #endregion
        #region internalMethods 
        internal static MicroPlayer CreateMicroPlayer(Context Context, LinearLayout Container)
        {
            MicroPlayer ret = new MicroPlayer(Context);

            // Earlier views in the container are dropped so it holds only this player.
            Container.Visibility = ViewStates.Visible;
            if (Container.ChildCount > 0)
            {
                Container.RemoveAllViews();
            }
            Container.AddView(ret);

            // Layout params exist only after AddView, which gives the child the container's
            // LinearLayout params; the player is then centered at its content size.
            LinearLayout.LayoutParams Params = (LinearLayout.LayoutParams)ret.LayoutParameters;
            Params.Gravity = GravityFlags.Center;
            Params.Width = ViewGroup.LayoutParams.WrapContent;
            Params.Height = ViewGroup.LayoutParams.WrapContent;
            ret.LayoutParameters = Params;
   
            return ret;
        }

        internal void SetPadding(int PlayerPaddingDP, bool SetLeft, bool SetRight)
        {
            // Left and right padding are set independently and top and bottom stay 0; the value
            // goes to SetPadding unchanged.
            ControlLayout.SetPadding(SetLeft ? PlayerPaddingDP : 0, 0, SetRight ? PlayerPaddingDP : 0, 0);
        }

        internal void InitPlayer(MessagesAdapter Messages, int Position, int PlayPosition, string Filename, int Length)
        {
            messages = Messages;
            listPosition = Position;
            // A zero length means unknown, so the duration is read from the file.
            if (Length == 0)
            {   // For sent (own) messages we have the length already
                ImageFileUIHelper ifUIHelper = new ImageFileUIHelper(Context);
                Length = ifUIHelper.GetAudioVideoDuration(Filename);
            }
            // Times are in milliseconds, and the seek bar range spans the full length so its
            // progress maps directly to the playback position.
            startTime = PlayPosition;
            finalTime = Length;
            seekbar.Max = finalTime;

            ShowProgress();

            // E.g. 95000 ms becomes a TimeSpan of one minute 35 seconds, formatted with
            // Globals.Timeformat.
            TimeSpan ts = new TimeSpan(0, 0, 0, 0, finalTime);
            lblDuration.Text = ts.ToString(Globals.Timeformat);
        }

        internal IIcon TypeImage
        {
            get { return typeImage; }
            set { SetTypeImage(value); }
        }
        internal MediaPlayer MediaPlayer
        {
            get { return player; }
            // Setting it starts or stops the playback display through SetMediaPlayer.
            set { SetMediaPlayer(value); }
        }

        #endregion
    }
}
