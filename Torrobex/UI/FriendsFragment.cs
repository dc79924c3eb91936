using Android.Content;
using Android.OS;
using Android.Views;
using AndroidX.AppCompat.App;
using AndroidX.RecyclerView.Widget;
using Torrobex.Common;
using Torrobex.Data;
using Torrobex.Shared;
using Xamarin.Essentials;

namespace Torrobex.UI
{
    /// <summary>
    /// The main screen's friends tab: friends and groups, those still waiting for confirmation
    /// included. A tap opens a friend's profile or a group's chat; the menu opens the user search
    /// and the tab's sub menu (the own state).
    /// </summary>
    internal class FriendsFragment : MainFragment, IMultiSelectAdapter
    {
        public FriendsFragment() { }
        internal FriendsFragment(string Name) : base(Name) { }

        public AndroidX.AppCompat.View.ActionMode ActionMode => activity.ActionMode;

        public AppCompatActivity ActionActivity => activity;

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
            adapter = new FriendsAdapter(activity, this, Globals.User, true);
            RecyclerHelper.ConfigureRecycler(list, new LinearLayoutManager(activity), adapter);
            RefreshList();
        }

        public override void OnCreateOptionsMenu(IMenu menu, MenuInflater inflater)
        {
            IconHelper.PrepareInviteMenu(activity, inflater, menu);
            base.OnCreateOptionsMenu(menu, inflater);
        }

        public override bool OnOptionsItemSelected(IMenuItem item)
        {
            if (item.ItemId == Resource.Id.menu_more)
            {
                new MessagesHelper().CreateFriendsTabSubMenu(activity, StatusItemClicked);
                return true;
            }
            if (item.ItemId != Resource.Id.action_search)
                return base.OnOptionsItemSelected(item);
            activity.StartActivity(new Intent(activity, typeof(SearchActivity)));
            return true;
        }

        /// <summary>
        /// Skipped until the view and the user exist, like HomeFragment.RefreshList.
        /// </summary>
        internal async void RefreshList()
        {
            if (activity != null && Globals.User != null && adapter != null && view != null)
            {
                var friends = await FriendsDb.GetFriendsOverview(Globals.User.Id, true, false);
                MainThread.BeginInvokeOnMainThread(() =>
                {
                    (adapter as FriendsAdapter).Friends = friends;
                    adapter.NotifyDataSetChanged();
                });
            }
        }

        public void OnClick(View v, int position)
        {
            var friend = (adapter as FriendsAdapter).Friends[position];
            if (friend.IsGroup)
                new CommonFunctions(activity).StartChat(Globals.User.Id, friend.Id);
            else
                new ProfileFragment(friend, true).Show(activity.SupportFragmentManager, null);
        }
    }
}
