/*
 * Switches an activity between a normal layout drawn behind transparent system bars and an
 * immersive fullscreen mode that hides the status and navigation bars and slides the toolbar away.
 * The constructor registers for system UI visibility changes and applies the base layout flags.
 * ToggleFullscreenMode flips between the two modes, ignores a toggle that comes within one second
 * of the last one, and raises OnFullscreenChanged. When the system shows the bars again while
 * fullscreen, the listener toggles back to normal.
 */
using System;
using Android.App;
using Android.Graphics;
using Android.Views;
using AndroidX.AppCompat.Widget;
using Torrobex.Shared;

namespace Torrobex.UI
{
    internal class FullscreenHelper : BaseClass, View.IOnSystemUiVisibilityChangeListener
    {
        internal delegate void FullscreenChangedEvent(bool isFullscreen);

        internal event FullscreenChangedEvent OnFullscreenChanged;

        /// <summary>
        /// UTC ticks of the last accepted toggle; 0 means no toggle has happened yet.
        /// </summary>
        long changeStart = 0;
        protected Toolbar toolbar;
        private readonly int uiOptions;
        private readonly Activity activity;

        internal FullscreenHelper(Activity activity, Toolbar toolbar)
        {
            this.toolbar = toolbar;
            this.activity = activity;

            this.activity.Window.DecorView.SetOnSystemUiVisibilityChangeListener(this);
            this.activity.Window.SetStatusBarColor(Color.Transparent);
            this.activity.Window.SetNavigationBarColor(Color.Transparent);

            // Layout flags only: content is laid out as if the bars were hidden, while the bars
            // stay visible.
            uiOptions = ((int)SystemUiFlags.LayoutStable | (int)SystemUiFlags.LayoutHideNavigation | (int)SystemUiFlags.LayoutFullscreen);

            this.activity.Window.DecorView.SystemUiVisibility = (StatusBarVisibility)uiOptions;
        }

        internal void SetFullscreen()
        {
            if (!IsFullscreen)
            {
                activity.Window.AddFlags(WindowManagerFlags.Fullscreen);
                IsFullscreen = true;
                // Adds the hiding flags to the base layout flags; Immersive keeps the bars hidden
                // until the user swipes them in.
                var options = (SystemUiFlags.LayoutStable | SystemUiFlags.LayoutHideNavigation | SystemUiFlags.LayoutFullscreen
                    | SystemUiFlags.Fullscreen | SystemUiFlags.HideNavigation | SystemUiFlags.Immersive);
                activity.Window.DecorView.SystemUiVisibility = (StatusBarVisibility)options;
                // Moves the toolbar up by its bottom edge; a bottom of 56px gives a TranslationY
                // of -56, which puts it fully above the top.
                toolbar?.Animate().TranslationY(-toolbar.Bottom).Start();
            }
        }

        internal void SetNormalScreen()
        {
            if (IsFullscreen)
            {
                IsFullscreen = false;
                toolbar?.Animate().TranslationY(0).Start();
                activity.Window.DecorView.SystemUiVisibility = (StatusBarVisibility)uiOptions;
                activity.Window.ClearFlags(WindowManagerFlags.Fullscreen);
            }
        }

        internal void ToggleFullscreenMode()
        {
            var end = DateTime.UtcNow.Ticks;
            var elapsed = new TimeSpan(end - changeStart);
            // Ticks are 100ns units, and TimeSpan converts the difference; a second call 400ms
            // after the first is dropped.
            if (changeStart == 0 || elapsed.TotalMilliseconds > 1000)
            {
                changeStart = DateTime.UtcNow.Ticks;
                if (!IsFullscreen)
                {
                    SetFullscreen();
                }
                else
                {
                    SetNormalScreen();
                }
                OnFullscreenChanged?.Invoke(IsFullscreen);
            }
        }

        internal bool IsFullscreen { get; private set; }

        public void OnSystemUiVisibilityChange(StatusBarVisibility visibility)
        {
            if (visibility == StatusBarVisibility.Visible && IsFullscreen)
            {
                // A swipe that brings the bars back returns the helper to normal mode and notifies
                // listeners, still subject to the one-second guard.
                ToggleFullscreenMode();
            }
        }
    }
}
