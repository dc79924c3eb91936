/*
 * Plays one gallery video in a VideoView with a MediaController, reading the item from the
 * launching intent as JSON. OnCreate sets the theme, window flags, toolbar and status line.
 * OnPostCreate then creates the controller, hooks the prepared and completion listeners and sets
 * the video URI, so the controller exists before SetPaddings and OnPrepared use it. Once the video
 * is prepared, a background loop checks every 100 ms, on the main thread, whether the controller
 * is showing: it goes fullscreen while the controls are hidden and returns to normal screen while
 * they show. The isCompleted flag ends that loop.
 */
using System;
using System.Threading;
using Android.App;
using Android.Content;
using Android.Content.PM;
using Android.Content.Res;
using Android.Media;
using Android.OS;
using Android.Runtime;
using Android.Views;
using Android.Widget;
using AndroidX.AppCompat.Widget;
using Torrobex.Common;
using Torrobex.Json;
using Torrobex.Shared;
using Com.Lilarcor.Cheeseknife;

namespace Torrobex.UI
{
    [Register("b.o")]
    [Activity(Label = "@string/my_name", ConfigurationChanges = ConfigChanges.Orientation | ConfigChanges.ScreenSize)]
    internal class VideoActivity : GalleryBaseActivity, MediaPlayer.IOnPreparedListener, MediaPlayer.IOnCompletionListener
    {
        private GalleryItem video;
        /// <summary>
        /// Exit flag for the StartTimer loop. It is set by the back key and by OnDestroy, not by
        /// playback completion.
        /// </summary>
        private bool isCompleted = false;
        /// <summary>
        /// Guards StartTimer so that repeated OnPrepared calls start at most one polling loop.
        /// </summary>
        private bool timerStarted = false;
        private MediaController controller;
        private FullscreenHelper fullscreen;

        #region View controls
        [InjectView(Resource.Id.playerView)]
        private readonly VideoView playerView;
        #endregion

        #region Functions

        /// <summary>
        /// StartNew with an async lambda returns once the lambda reaches its first await, so this
        /// await does not wait for the loop itself. The loop runs until isCompleted is set.
        /// </summary>
        private async void StartTimer()
        {
            if (!timerStarted)
            {
                timerStarted = true;
                await System.Threading.Tasks.Task.Factory.StartNew(async () =>
                {
                    while (!isCompleted)
                    {
                        await System.Threading.Tasks.Task.Delay(100);
                        // Controller and window changes belong on the UI thread, so each check is
                        // posted there.
                        Xamarin.Essentials.MainThread.BeginInvokeOnMainThread(() =>
                        {
                            CheckUIControls();
                        });
                    }
                }, CancellationToken.None, System.Threading.Tasks.TaskCreationOptions.LongRunning, System.Threading.Tasks.TaskScheduler.Default);
            }
        }

        /// <summary>
        /// Both helpers check the current state first, so the 100 ms poll calls FullscreenHelper
        /// only when the state actually changes.
        /// </summary>
        private void EnableFullscreen()
        {
            if (!fullscreen.IsFullscreen)
                fullscreen.SetFullscreen();
        }

        private void DisableFullscreen()
        {
            if (fullscreen.IsFullscreen)
                fullscreen.SetNormalScreen();
        }

        /// <summary>
        /// Keeps the screen mode in step with the controller: fullscreen while the controls are
        /// hidden, normal screen while they are visible.
        /// </summary>
        private void CheckUIControls()
        {
            if (!controller.IsShowing)
                EnableFullscreen();
            else
                DisableFullscreen();
        }

        /// <summary>
        /// Raises the controller by the navigation bar height only when the bar is at the bottom; a
        /// bar in any other position gives a margin of 0.
        /// </summary>
        private void SetPaddings()
        {
            int height = AndroidHelper.NavigationBarHeight();
            NavigationBarPositions barPositions = AndroidHelper.NavigationBarPosition();

            FrameLayout.LayoutParams lp = (FrameLayout.LayoutParams)controller.LayoutParameters;
            lp.BottomMargin = barPositions == NavigationBarPositions.Bottom ? height : 0;

            controller.LayoutParameters = lp;
        }

        #endregion

        /// <summary>
        /// The back key stops playback and sets isCompleted before Finish, which ends the polling
        /// loop.
        /// </summary>
        public override bool OnKeyUp(Keycode keyCode, KeyEvent e)
        {
            if (keyCode == Keycode.Back)
            {
                playerView.StopPlayback();
                isCompleted = true;
                Finish();
            }

            return base.OnKeyUp(keyCode, e);
        }

        protected override void OnCreate(Bundle savedInstanceState)
        {
            canSetStatus = false;
            SetTheme(ThemeHelper.BlackTheme);

            base.OnCreate(savedInstanceState, Resource.Layout.PlayerLayout, 0, String.Empty, true, false, false);

            Cheeseknife.Inject(this); // View injections

            // Swaps the translucent navigation bar for an opaque black one drawn by the window.
            Window.ClearFlags(WindowManagerFlags.TranslucentNavigation);
            Window.AddFlags(WindowManagerFlags.DrawsSystemBarBackgrounds);
            Window.SetNavigationBarColor(new Android.Graphics.Color(AndroidX.Core.Content.ContextCompat.GetColor(this, Android.Resource.Color.Black)));

            // Keeps the display on for as long as this window is shown.
            Window.AddFlags(WindowManagerFlags.KeepScreenOn);

            // The video item arrives as a JSON string extra under ActivityConsts.VIDEOITEM.
            video = JsonHelper.ConvertToObject<GalleryItem>(Intent.GetStringExtra(ActivityConsts.VIDEOITEM));

            AndroidX.AppCompat.Widget.Toolbar toolbar = SetToolBar(true);

            fullscreen = new FullscreenHelper(this, toolbar);

            // In a group, the label uses the item's Name, or You when the Name is blank. Otherwise
            // it shows You for sent items and the friend's name for received ones, followed in
            // both cases by the local timestamp.
            if (friend.IsGroup)
                lblStatus.Text = (String.IsNullOrWhiteSpace(video.Name) ? Torrobex.Resources.Strings.GlobalResources.You : video.Name) + ", " + ConversationHelper.GetLocalTimestamp(video.TimeTicks, true);
            else
                lblStatus.Text = (video.IsSender ? Torrobex.Resources.Strings.GlobalResources.You : friend.Name) + ", " + ConversationHelper.GetLocalTimestamp(video.TimeTicks, true);
        }

        protected override void OnPostCreate(Bundle savedInstanceState)
        {
            base.OnPostCreate(savedInstanceState);

            // The controller is created here, after OnCreate, and must exist before SetPaddings,
            // OnPrepared and CheckUIControls read it.
            controller = new MediaController(this);
            controller.SetAnchorView(playerView);
            controller.SetMediaPlayer(playerView);
            playerView.SetMediaController(controller);

            playerView.SetOnPreparedListener(this);
            playerView.SetOnCompletionListener(this);
            // The path is turned into a URI by parsing Media.Filename as a string.
            playerView.SetVideoURI(Android.Net.Uri.Parse(video.Media.Filename));

            SetPaddings();
        }

        public override void OnConfigurationChanged(Configuration newConfig)
        {
            base.OnConfigurationChanged(newConfig);
            // Orientation and screen size changes are declared in ConfigurationChanges and handled
            // in place, so the controller margin is recomputed here.
            SetPaddings();
        }

        public void OnPrepared(MediaPlayer mp)
        {
            playerView.Start();
            // Shows the controls for 2500 ms; once they hide, the poll switches to fullscreen.
            controller.Show(2500);
            StartTimer();
        }

        public void OnCompletion(MediaPlayer mp)
        {
            // Int32.MaxValue keeps the controls on screen after playback ends, which in turn keeps
            // the poll in normal screen.
            controller.Show(Int32.MaxValue);
        }

        protected override void OnDestroy()
        {
            // Stops the polling loop when the activity is destroyed.
            isCompleted = true;
            base.OnDestroy();
        }
    }
}
