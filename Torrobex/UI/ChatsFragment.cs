using Android.OS;
using Android.Views;
using AndroidX.RecyclerView.Widget;
using Torrobex.Common;
using Torrobex.Communication;
using Torrobex.Data;
using Torrobex.Shared;
using System.Collections.Generic;
using Xamarin.Essentials;

namespace Torrobex.UI
{
    /// <summary>
    /// The main screen's chats tab, newest first, with the call log when the settings show it. A
    /// tap opens the chat; the menu's more item opens the tab's sub menu.
    /// </summary>
    internal class ChatsFragment : MainFragment
    {
        private List<ChatOverview> chats = new List<ChatOverview>();

        public ChatsFragment() { }
        internal ChatsFragment(string Name) : base(Name) { }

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
            adapter = new ChatsAdapter(activity);
            RecyclerHelper.ConfigureRecycler(list, new LinearLayoutManager(activity), adapter);
            list.AddOnItemTouchListener(activity);
            RefreshList();
        }

        /// <summary>
        /// Skipped until the view and the user exist, like HomeFragment.RefreshList.
        /// </summary>
        internal async void RefreshList()
        {
            if (activity != null && Globals.User != null && adapter != null && view != null)
            {
                chats = await MessagesDb.GetChats(Globals.User.Id, SettingsDb.GetGlobalBoolValue(SettingsDb.SHOWCALLHISTORY, true));
                MainThread.BeginInvokeOnMainThread(() =>
                {
                    (adapter as ChatsAdapter).Chats = chats;
                    adapter.NotifyDataSetChanged();
                });
            }
        }

        public override void OnCreateOptionsMenu(IMenu menu, MenuInflater inflater)
        {
            IconHelper.PrepareChatsMenu(activity, inflater, menu);
            base.OnCreateOptionsMenu(menu, inflater);
        }

        /// <summary>
        /// The more item opens the tab's sub menu: the own state, a new group or broadcast.
        /// </summary>
        public override bool OnOptionsItemSelected(IMenuItem item)
        {
            if (item.ItemId != Resource.Id.menu_more)
                return base.OnOptionsItemSelected(item);
            var common = new CommonFunctions(activity);
            new MessagesHelper().CreateChatsTabSubMenu(activity, StatusItemClicked, () => common.StartAddNewGroup(activity, false), () => common.StartAddNewGroup(activity, true));
            return true;
        }

        internal override bool SingleTap(int Position)
        {
            new CommonFunctions(activity).StartChat(Globals.User.Id, chats[Position].Id);
            return true;
        }
    }

    /// <summary>
    /// One row a chat: name, picture, last message, its time and the unread count.
    /// </summary>
    internal class ChatsAdapter : CommAdapter
    {
        internal ChatsAdapter(Android.App.Activity Activity) : base(Activity) { }

        internal List<ChatOverview> Chats { get; set; } = new List<ChatOverview>();

        public override int ItemCount => Chats.Count;

        public override RecyclerView.ViewHolder OnCreateViewHolder(ViewGroup parent, int viewType) =>
            new ChatsViewHolder(LayoutInflater.From(parent.Context).Inflate(Resource.Layout.scheme_chat, parent, false));

        public override void OnBindViewHolder(RecyclerView.ViewHolder holder, int position)
        {
            var vh = holder as ChatsViewHolder;
            var chat = Chats[position];
            vh.ListItemLayout.SetBackgroundResource(GetBackgroundResource());
            vh.Name.Text = chat.Name;
            // A group without messages has no last message to show.
            vh.LastMessage.Text = chat.Message == null ? string.Empty : ConversationHelper.GetQuoteDatas(new Quote { Type = chat.Type, Message = chat.Message }, chat.Name).Text;
            vh.Timestamp.Text = ConversationHelper.GetLocalTimestamp(chat.TimeTicks);
            vh.Unreaded.Text = chat.UnreadedCount.ToString();
            vh.Unreaded.Visibility = chat.UnreadedCount > 0 ? ViewStates.Visible : ViewStates.Gone;
            vh.Group.Visibility = chat.IsGroup && !chat.Broadcast ? ViewStates.Visible : ViewStates.Gone;
            vh.Broadcast.Visibility = chat.IsGroup && chat.Broadcast ? ViewStates.Visible : ViewStates.Gone;
            vh.Divider.Visibility = position == Chats.Count - 1 ? ViewStates.Gone : ViewStates.Visible;
            ifUIHelper.SetProfileImageAsync(vh.ProfilePicture, chat.Picture, chat.IsGroup ? chat.Broadcast ? UserImageType.Broadcast : UserImageType.Group : UserImageType.User);
        }
    }
}
