/*
 * Shows the signed-in user's posts in a recycler list, loading them from the local posts store in
 * pages of MAXDBCOUNT rows. The view itself comes from the base fragment. Once its state is
 * restored, the recycler is wired with a layout manager, a scroll listener that is handed this
 * fragment, and a posts adapter, and then the first page is loaded. RefreshList replaces the
 * shared posts list and AddNewItems appends a later page to it, and both apply their results on
 * the main thread. A single tap opens the friend who owns the tapped post, looked up by position
 * in that same list.
 */
using Android.OS;
using Android.Views;
using Android.Widget;
using AndroidX.AppCompat.App;
using AndroidX.AppCompat.Widget;
using AndroidX.RecyclerView.Widget;
using Torrobex.Resources.Strings;
using Torrobex.Shared;
using Com.Elretia.Typeface;
using System.Collections.Generic;
using System.Threading.Tasks;
using Xamarin.Essentials;
using AException = Java.Lang.Exception;
using Torrobex.Data;

using static Torrobex.Communication.ConvConsts;
          
namespace Torrobex.UI
{
    internal class HomeFragment : MainFragment, IMultiSelectAdapter, IScrollListner
    {
        private PostsOnScrollListener onScrollListner;
        /// <summary>
        /// Starts empty so that AddRange and indexing work before the first load; RefreshList swaps
        /// in a new list, and AddNewItems grows that one in place.
        /// </summary>
        private List<Communication.SinglePost> posts = new List<Communication.SinglePost>();

        public HomeFragment() { }
        internal HomeFragment(string Name) : base(Name) { }

        #region Use IMultiSelectAdapter

        /// <summary>
        /// Action mode and the activity are both forwarded from the hosting activity.
        /// </summary>
        public AndroidX.AppCompat.View.ActionMode ActionMode => activity.ActionMode;

        public AppCompatActivity ActionActivity => activity;

        #endregion

        #region Fragment

        public override void OnCreate(Bundle savedInstanceState)
        {
            base.OnCreate(savedInstanceState);

            #pragma warning disable CS0618

            HasOptionsMenu = true;

            #pragma warning restore CS0618

        }

        public override View OnCreateView(LayoutInflater inflater, ViewGroup container, Bundle savedInstanceState)
        {
            view = base.OnCreateView(inflater, container, savedInstanceState);

            return view;
        }

        public override void OnViewStateRestored(Bundle savedInstanceState)
        {
            base.OnViewStateRestored(savedInstanceState);

            list = view.FindViewById<RecyclerView>(Resource.Id.rclPosts);

            var layoutManager = new LinearLayoutManager(activity);

            // The listener is given this fragment and the same layout manager that the recycler
            // uses.
            onScrollListner = new PostsOnScrollListener(this, layoutManager);

            adapter = new PostsAdapter(this, true, false);

            RecyclerHelper.ConfigureRecycler(list, layoutManager, adapter, onScrollListner, true, true);
            // Touches on list items are routed to the hosting activity, which acts as the item
            // touch listener.
            list.AddOnItemTouchListener(activity);

            (activity as MainActivity).UpdatePostList(true);

            // Loads the first page, at offset 0, into the adapter that was just created.
            RefreshList();
        }
        public override void OnCreateOptionsMenu(IMenu menu, MenuInflater inflater)
        {
            IconHelper.PrepareHomePostMenu(activity, inflater, menu);

            base.OnCreateOptionsMenu(menu, inflater);
        }

        #endregion

        #region Additional methods

        /// <summary>
        /// The guard skips the load when there is no user, adapter or view yet, so calling this
        /// early does nothing. Being async void, callers cannot await it.
        /// </summary>
        internal async void RefreshList()
        {
            if (activity != null &&
                Shared.Globals.User != null &&
                adapter != null &&
                view != null)
            {
                posts = await PostsDb.GetPosts(Shared.Globals.User.Id, string.Empty, true, true, MAXDBCOUNT, 0);

                MainThread.BeginInvokeOnMainThread(() =>
                {
                    var empty = view.FindViewById<LinearLayout>(Resource.Id.empty);

                    if (empty != null)
                    {
                        // The empty placeholder shows only when the query returned zero posts.
                        empty.Visibility = posts.Count == 0
                                         ? ViewStates.Visible
                                         : ViewStates.Gone;

                        if (posts.Count > 0)
                        {
                            (adapter as ISrollAdapter).HasElementsInDb = true;
                        }
                        else
                        {
                            var helper = new ListHelper();
                            helper.SetNoMedia(empty, GlobalResources.EmptyPosts, GoogleMaterial.Icon.GmdForum);
                        }
                    }

                    (adapter as PostsAdapter).Posts = posts;
                    // A full rebind is used because the whole list was replaced, not extended.
                    adapter.NotifyDataSetChanged();
                });
            }
        }

        /// <summary>
        /// An offset of 0 does nothing, because the first page is loaded by RefreshList and not
        /// here.
        /// </summary>
        public async Task AddNewItems(int Offset)
        {
            if (Offset != 0)
            {
                var NewItems = await PostsDb.GetPosts(Shared.Globals.User.Id, string.Empty, true, true, MAXDBCOUNT, Offset);

                MainThread.BeginInvokeOnMainThread(() =>
                {
                    // A short page means the store has run out; for example, with MAXDBCOUNT at 20
                    // and 7 rows returned, no further pages are marked as available.
                    if (NewItems.Count < MAXDBCOUNT)
                    {
                        (adapter as ISrollAdapter).HasElementsInDb = false;
                    }

                    if (NewItems.Count > 0)
                    {
                        // The count is taken before appending so that it marks where the new rows
                        // start; for example, 20 shown and 7 new gives an insert at 20 with a
                        // count of 7.
                        int itemCount = adapter.ItemCount;

                        posts.AddRange(NewItems);

                        (adapter as PostsAdapter).Posts = posts;

                        adapter.NotifyItemRangeInserted(itemCount, NewItems.Count);
                    }
                });
            }
        }

        internal override bool SingleTap(int Position)
        {
            CommonFunctions CF = new CommonFunctions(activity);

            // Position indexes posts directly, so it relies on the adapter showing this same list
            // in the same order.
            CF.StartFriendActivity(posts[Position].FriendId);

            return false;
        }

        #endregion

        #region Event methods

        public void OnClick(View v, int position)
        {

        }

        #endregion
    }
}
