using System.Linq;
using Android.Views;
using AndroidX.AppCompat.View;
using AndroidX.ViewPager.Widget;

namespace Torrobex.UI
{
    /// <summary>
    /// Hands the multi-select gestures of a page activity (home, friend) to its timeline page
    /// while that page is shown.
    /// </summary>
    internal class TimelineHelper
    {
        private readonly MultiSelectActivity activity;
        private readonly ViewPager viewPager;

        internal TimelineHelper(MultiSelectActivity activity, ViewPager viewPager)
        {
            this.activity = activity;
            this.viewPager = viewPager;
        }

        private TimelineFragment Timeline =>
            activity.SupportFragmentManager.Fragments.OfType<TimelineFragment>().FirstOrDefault(f => f.IsVisible && f.List != null);

        private void ToggleAt(TimelineFragment timeline, MotionEvent e)
        {
            var position = timeline.List.GetChildAdapterPosition(timeline.List.FindChildViewUnder(e.GetX(), e.GetY()));
            if (position != -1)
                timeline.ToggleSelection(position);
        }

        internal void OnLongPress(MotionEvent e)
        {
            var timeline = Timeline;
            if (timeline != null && timeline.Adapter.ItemCount > 0 && activity.ActionMode == null)
            {
                activity.ActionMode = activity.StartSupportActionMode(activity);
                ToggleAt(timeline, e);
            }
        }

        internal bool OnSingleTapUp(MotionEvent e)
        {
            var timeline = Timeline;
            if (timeline == null || activity.ActionMode == null)
                return false;
            ToggleAt(timeline, e);
            return true;
        }

        /// <summary>
        /// The timeline's delete action removes the selected posts.
        /// </summary>
        internal bool OnActionItemClicked(ActionMode mode, IMenuItem item)
        {
            var timeline = Timeline;
            if (timeline == null || item.ItemId != Resource.Id.action_delete)
                return false;
            timeline.DeletePosts();
            mode.Finish();
            return true;
        }
    }
}
