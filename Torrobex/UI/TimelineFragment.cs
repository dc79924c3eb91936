/*
 * Lists posts from PostsDb in pages of ConvConsts.MAXDBCOUNT: the user's own timeline when
 * friendId is empty, otherwise a friend's posts. OnViewStateRestored builds the adapter and scroll
 * listener and runs the first RefreshList. AddNewItems appends further pages by offset. Deleting
 * goes through the adapter's selection and the host MultiSelectActivity's ActionMode, which
 * DeletePosts finishes when it is done. friendId survives recreation through the saved instance
 * state.
 */
using Android.OS;
using Android.Views;
using Android.Widget;
using AndroidX.AppCompat.App;
using AndroidX.Core.Widget;
using AndroidX.RecyclerView.Widget;
using Torrobex.Common;
using Torrobex.Communication;
using Torrobex.Data;
using Torrobex.Logs;
using Torrobex.Resources.Strings;
using Torrobex.Shared;
using System;
using System.Collections.Generic;
using System.Linq;
using System.Threading.Tasks;
using Xamarin.Essentials;
using static AndroidX.AppCompat.View.ActionMode;

namespace Torrobex.UI
{
    internal class TimelineFragment : BaseFragment, IMultiSelectAdapter, IScrollListner
    {
        private View view;
        /// <summary>
        /// Null or whitespace means the user's own posts. The value decides remote deletion, the
        /// adapter's mode and the empty-list text.
        /// </summary>
        private string friendId;

        protected RecyclerView list;
        protected MultiSelectAdapater adapter;
        protected MultiSelectActivity activity;

        private const string TAG = nameof(TimelineFragment);

        private PostsOnScrollListener onScrollListner;
        /// <summary>
        /// Bundle key that carries friendId across recreation.
        /// </summary>
        private const string FRIENDSTATE = "FRIENDSTATE";

        internal async void DeletePosts()
        {
            // Does nothing with no selection. The ids go into a set, so duplicates collapse into
            // one.
            if(adapter.SelectedCount > 0)
            {
                List<SinglePost> DeletedPosts = (adapter as PostsAdapter).SelectedPosts;
                HashSet<string> PostIds = new HashSet<string>();
                foreach (SinglePost post in DeletedPosts)
                {
                    PostIds.Add(post.PostId);
                }
                bool result = await PostsDb.DeletePosts(Globals.User.Id, friendId, PostIds);
                if (result)
                {
                    // Own posts are also deleted through Globals.Client; a friend's posts are
                    // removed only from the local database.
                    if (string.IsNullOrWhiteSpace(friendId))
                        Globals.Client.DeletePosts(Globals.User.Id, PostIds);
                    RefreshList();
                }
                // The action mode ends whether or not the deletion succeeded.
                activity.ActionMode?.Finish();
            }
        }

        private List<SinglePost> posts = new List<SinglePost>();

        /// <summary>
        /// Android recreates fragments through this parameterless constructor; OnCreate then
        /// restores friendId from the bundle.
        /// </summary>
        public TimelineFragment()
        {
        }

        internal TimelineFragment(string Name, string FriendId) : base(Name) 
        {
            friendId = FriendId;
        }

        internal void ToggleSelection(int idx)
        {
            adapter.ToggleSelection(idx);
            // The title shows the count, e.g. SelectedItems formatted with 3. Once the last item
            // is deselected, the action mode ends.
            if (adapter.SelectedCount != 0)
            {
                activity.ActionMode.Title = $"{string.Format(GlobalResources.SelectedItems, adapter.SelectedCount)}";
            }
            else
            {
                activity.ActionMode?.Finish();
            }
        }

        internal MultiSelectAdapater Adapter => adapter;
        internal RecyclerView List => list;
        public AndroidX.AppCompat.View.ActionMode ActionMode => activity.ActionMode;
        public AppCompatActivity ActionActivity => activity;

        public override void OnCreate(Bundle savedInstanceState)
        {
            base.OnCreate(savedInstanceState);
            // On recreation the bundle value replaces whatever the constructor set.
            if(savedInstanceState != null)
            {
                friendId = savedInstanceState.GetString(FRIENDSTATE);
            }
            HasOptionsMenu = true;
        }

        public override void OnSaveInstanceState(Bundle outState)
        {
            base.OnSaveInstanceState(outState);
            outState.PutString(FRIENDSTATE, friendId);
        }

        public override View OnCreateView(LayoutInflater inflater, ViewGroup container, Bundle savedInstanceState)
        {
            view = inflater.Inflate(Resource.Layout.recycler, container, false);
            return view;
        }

        public override void OnViewStateRestored(Bundle savedInstanceState)
        {
            base.OnViewStateRestored(savedInstanceState);

            // The host must be a MultiSelectActivity. Otherwise activity is null and the
            // touch-listener registration below fails.
            activity = Activity as MultiSelectActivity;
            list = view.FindViewById<RecyclerView>(Resource.Id.recycler);
            LinearLayoutManager manager = new LinearLayoutManager(activity);

            onScrollListner = new PostsOnScrollListener(this, manager);
            // The last argument is true only for the user's own timeline.
            adapter = new PostsAdapter(this, true, string.IsNullOrWhiteSpace(friendId));
            RecyclerHelper.ConfigureRecycler(list, manager, adapter, onScrollListner, true, true);
            list.AddOnItemTouchListener(activity);

            RefreshList();
        }

        internal async void RefreshList()
        {
            try
            {
                // Returns without loading if any piece is not ready yet, for example before
                // OnViewStateRestored has run.
                if (activity != null && Globals.User != null && adapter != null && view != null)
                {
                    // Always the first page (offset 0, up to MAXDBCOUNT posts), and it replaces
                    // the previous list.
                    posts = await PostsDb.GetPosts(Globals.User.Id, friendId, false, false, ConvConsts.MAXDBCOUNT, 0);

                    // The view changes are posted to the main thread.
                    MainThread.BeginInvokeOnMainThread(() =>
                    {
                        var container = view.FindViewById<NestedScrollView>(Resource.Id.emptyContainer);
                        var empty = view.FindViewById<LinearLayout>(Resource.Id.noMedia);

                        // The empty container and the no-media panel are shown together, and only
                        // when there are no posts.
                        container.Visibility = posts.Count == 0 ? ViewStates.Visible : ViewStates.Gone;
                        empty.Visibility = posts.Count == 0 ? ViewStates.Visible : ViewStates.Gone;
                        // Set to true when the first page has posts. AddNewItems sets it to false
                        // once a page comes back shorter than MAXDBCOUNT.
                        if (posts.Count > 0)
                        {
                            (adapter as ISrollAdapter).HasElementsInDb = true;
                        }
                        else
                        {
                            var helper = new ListHelper();
                            helper.SetNoMedia(empty, string.IsNullOrWhiteSpace(friendId) 
                                ? GlobalResources.NoPostWritten : GlobalResources.EmptyPosts, Com.Elretia.Typeface.GoogleMaterial.Icon.GmdForum);
                        }
                        (adapter as PostsAdapter).Posts = posts;
                        adapter.NotifyDataSetChanged();
                        // After every refresh the list scrolls back to the top.
                        list.ScrollToPosition(0);
                    });
                }
            }
            catch (Exception ex)
            {
                LogHelper.Error(TAG, ex.Message);
            }
        }

        public async Task AddNewItems(int Offset)
        {
            // Offset 0 is ignored because RefreshList loads the first page.
            if (Offset != 0)
            {
                List<SinglePost> NewItems = await PostsDb.GetPosts(
                    Globals.User.Id, friendId, false, false, ConvConsts.MAXDBCOUNT, Offset);
                MainThread.BeginInvokeOnMainThread(() =>
                {
                    // A short page means the database is exhausted. For example, with a limit of
                    // 20, receiving 12 stops further loading.
                    if (NewItems.Count < ConvConsts.MAXDBCOUNT)
                    {
                        (adapter as ISrollAdapter).HasElementsInDb = false;
                    }
                    if (NewItems.Count > 0)
                    {
                        // The count is read before AddRange, so the insert notice starts at the
                        // first new row. For example, 40 existing rows plus 12 new ones notifies
                        // rows 40 to 51.
                        int ItemCount = adapter.ItemCount;
                        (adapter as PostsAdapter).Posts.AddRange(NewItems);
                        adapter.NotifyItemRangeInserted(ItemCount, NewItems.Count);
                    }
                });
            }
        }

        public void OnClick(View v, int position)
        {
        }
    }
}
