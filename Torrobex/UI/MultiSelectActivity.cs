/*
 * Activity base for lists with long-press multi-selection. A gesture detector watches the
 * RecyclerView's touches: a long press starts a contextual action mode, and later single taps
 * toggle rows until nothing is selected. Subclasses set List and Adapter and then call
 * ConfigureTouch, which hooks the list and creates the detector. The adapter holds the selected
 * positions, the action mode title shows how many there are, and ending the mode clears them.
 */
using Android.Graphics;
using Android.Views;
using AndroidX.Core.Content;
using AndroidX.Core.View;
using AndroidX.RecyclerView.Widget;

using Torrobex.Resources.Strings;

using ActionMode = AndroidX.AppCompat.View.ActionMode;

namespace Torrobex.UI
{
    [Android.Runtime.Preserve(AllMembers = true)]
    #pragma warning disable XI0001
    internal class MultiSelectActivity : BaseActivity, RecyclerView.IOnItemTouchListener, ActionMode.ICallback, GestureDetector.IOnGestureListener
    #pragma warning restore XI0001
    {
        /// <summary>
        /// Menu inflated when the action mode opens; subclasses switch it to one of the menus
        /// handled in OnCreateActionMode.
        /// </summary>
        protected int actionMenuId = Resource.Menu.DeleteActionMenu;
        protected IMenu actionMenu;
        /// <summary>
        /// Adapter position of the last pressed or tapped row; -1 means the touch hit no row.
        /// </summary>
        protected int actionPosition;
        protected GestureDetectorCompat gestureDetector;

        /// <summary>
        /// Flips the row's selection and retitles the action mode with the new count, e.g. three
        /// selected rows fill three into the format. When the count drops to zero, the action mode
        /// is finished instead.
        /// </summary>
        protected virtual void ToggleSelection()
        {
            if (actionPosition != -1)
            {
                Adapter.ToggleSelection(actionPosition);
                if (Adapter.SelectedCount != 0) { ActionMode.Title = string.Format(GlobalResources.SelectedItems, Adapter.SelectedCount); return; }
                if (ActionMode != null) { ActionMode.Finish(); }
            }
        }

        protected void ConfigureTouch()
        {
            if (List != null)
            {
                List.AddOnItemTouchListener(this);
            }
            gestureDetector = new GestureDetectorCompat(this, this);
        }

        internal RecyclerView List { get; set; }
        public ActionMode ActionMode { get; set; }
        internal MultiSelectAdapater Adapter { get; set; }

        /// <summary>
        /// Passes each touch to the gesture detector but returns false, so the RecyclerView still
        /// scrolls and handles clicks; detector errors are swallowed.
        /// </summary>
        public bool OnInterceptTouchEvent(RecyclerView recyclerView, MotionEvent evt)
        {
            try
            {
                gestureDetector.OnTouchEvent(evt);
            }
            catch { }
            return false;
        }

        public void OnRequestDisallowInterceptTouchEvent(bool disallowIntercept) { }

        public void OnTouchEvent(RecyclerView recyclerView, MotionEvent evt) { }

        public virtual bool OnActionItemClicked(ActionMode mode, IMenuItem item)
        {
            return false;
        }

        /// <summary>
        /// Colours the status bar, inflates the chosen menu and has the icon helper style it;
        /// returning true lets the action mode appear.
        /// </summary>
        public virtual bool OnCreateActionMode(ActionMode mode, IMenu menu)
        {
            Window.SetStatusBarColor(new Color(ContextCompat.GetColor(this, Themes.PrimaryDarkColor)));
            actionMenu = menu;
            var SpeciffedMenu = mode.MenuInflater;
            SpeciffedMenu.Inflate(actionMenuId, menu);
            switch (actionMenuId)
            {
                case Resource.Menu.DeleteActionMenu:
                    IconHelper.PrepareDeleteMenu(this, null, menu);
                    break;
                case Resource.Menu.FriendChatActionMenu:
                    IconHelper.PrepareChatActionMenu(this, menu);
                    break;
                case Resource.Menu.GalleryListMenu:
                    IconHelper.PrepareMediaListActionMenu(this, menu);
                    break;
                case Resource.Menu.GallerySelectionMenu:
                    IconHelper.PrepareMediaSelectActionMenu(this, menu);
                    break;
                case Resource.Menu.FriendListMenu:
                    IconHelper.PrepareFriendsActionMenu(this, menu);
                    break;
            }
            return true;
        }

        /// <summary>
        /// Posts the selection clear to the main thread, then restores the normal bar colours.
        /// </summary>
        public virtual void OnDestroyActionMode(ActionMode mode)
        {
            ActionMode = null;
            Xamarin.Essentials.MainThread.BeginInvokeOnMainThread(() => Adapter.ClearSelection());
            Themes.SetStatusNavBarColor(this, true);
        }

        public bool OnPrepareActionMode(ActionMode mode, IMenu menu)
        {
            return false;
        }

        public bool OnDown(MotionEvent e)
        {
            return false;
        }

        public bool OnFling(MotionEvent e1, MotionEvent e2, float velocityX, float velocityY)
        {
            return false;
        }

        /// <summary>
        /// Only a long press on a non-empty list with no open action mode starts one and selects
        /// the row under the finger.
        /// </summary>
        public virtual void OnLongPress(MotionEvent e)
        {
            if (Adapter.ItemCount > 0 && ActionMode == null)
            {
                ActionMode = StartSupportActionMode(this);
                var View = List.FindChildViewUnder(e.GetX(), e.GetY());
                actionPosition = List.GetChildAdapterPosition(View);
                ToggleSelection();
            }
        }

        public bool OnScroll(MotionEvent e1, MotionEvent e2, float distanceX, float distanceY)
        {
            return false;
        }

        public void OnShowPress(MotionEvent e)
        {
        }

        /// <summary>
        /// Outside action mode, taps are ignored so normal item clicks work; inside it, each tap
        /// toggles the row under the finger.
        /// </summary>
        public virtual bool OnSingleTapUp(MotionEvent e)
        {
            if (ActionMode == null) { return false; }
            var View = List.FindChildViewUnder(e.GetX(), e.GetY());
            actionPosition = List.GetChildAdapterPosition(View);
            ToggleSelection();
            return true;
        }
    }
}
