/*
 * Binds a list of friends and groups into rows and builds on the base adapter's selectedItems
 * positions for multi-select. Each bind resets every field, because holders are recycled. A row
 * waiting for confirmation shows its name and a waiting text as hints. Other rows show the name
 * and either the status or the group's member names. Clicks go through ProfileClicks to the owning
 * IMultiSelectAdapter, except on rows still waiting for confirmation.
 */
using Android.Content;
using Android.Graphics;
using Android.Views;
using AndroidX.Core.Content;
using AndroidX.RecyclerView.Widget;
using Torrobex.Auth;
using Torrobex.Communication;
using Torrobex.Data;
using Torrobex.Resources.Strings;
using Torrobex.Shared;
using Torrobex.UI;
using Com.Elretia.Typeface;
using static Com.Elretia.Typeface.GoogleMaterial;
using System.Collections.Generic;
using Torrobex.Common;
using Shared = Torrobex.Shared;
using UI = Torrobex.UI;

namespace Torrobex.UI
{
    class FriendsAdapter : MultiSelectAdapater
    {
        private readonly UserInfo user;
        private readonly Context context;
        private readonly bool showFriendInfos;
        private readonly IMultiSelectAdapter adapter;
        private readonly ImageFileUIHelper ifUIHelper;
        /// <summary>
        /// While true, profile images load with the async call; otherwise the plain call is used.
        /// </summary>
        internal bool IsFirstLoad { get; set; } = true;

        internal FriendsAdapter(Context context, IMultiSelectAdapter adapter, UserInfo user, bool showFriendInfos)
        {
            this.user = user;
            this.context = context;
            this.adapter = adapter;
            this.showFriendInfos = showFriendInfos;
            // Starts empty; a caller replaces Friends and then has to notify the adapter itself.
            this.Friends = new List<Shared.FriendsOverview>();
            ifUIHelper = new ImageFileUIHelper(this.adapter.ActionActivity);
        }

        public override int ItemCount { get => Friends.Count; }

        //***********************
        public override long GetItemId(int position)
        {
            // Item ids are profile ids, so a row is identified by its profile rather than by its
            // position.
            return Friends[position].ProfileId;
        }

        //***********************
        internal List<ShortProfile> SelectedFriends { get => GetSelectedIds(); }
        internal List<Shared.FriendsOverview> Friends { get; set; }

        //***********************
        private List<ShortProfile> GetSelectedIds()
        {
            List<ShortProfile> ids = new List<ShortProfile>();
            // Each selected position indexes the current Friends list, and that entry is added as
            // a ShortProfile.
            foreach (int item in selectedItems)
            {
                ids.Add(Friends[item]);
            }
            return ids;
        }

        //***********************
        public override RecyclerView.ViewHolder OnCreateViewHolder(ViewGroup parent, int viewType)
        {
            View view = LayoutInflater.From(parent.Context).Inflate(Resource.Layout.scheme_friend, parent, false);
            FriendsViewHolder vh = new FriendsViewHolder(view);
            return vh;
        }

        //***********************
        public override void OnBindViewHolder(RecyclerView.ViewHolder holder, int position)
        {
            FriendsViewHolder vh = holder as FriendsViewHolder;

            vh.ListItemLayout.SetBackgroundResource(GetBackgroundResource());
            vh.Location.SetImageDrawable(IconHelper.Drawable(context, Icon.GmdLocationOn, 16, Resource.Color.tertiaryGray, 0));
            vh.Following.SetImageDrawable(IconHelper.Drawable(context, Icon.GmdPersonPin, 16, Resource.Color.tertiaryGray, 0));

            // Text is cleared so that the hint shows in the hint colour. With TimeTicks above 0, a
            // local time in brackets is added after the waiting text. The Modern theme uses
            // tertiaryGray; other themes use unreadSecondaryDark on a dark background and
            // unreadSecondary otherwise.
            if (Friends[position].NeedsConfirm)
            {
                string str = ProfilesResources.WaitConfirm + "...";
                if (Friends[position].TimeTicks > 0) str += " (" + ConversationHelper.GetLocalTimestamp(Friends[position].TimeTicks) + ")";
                Color hintColor = new Color(ContextCompat.GetColor(context, ThemeHelper.BackTheme == ThemeHelper.BackColors.Modern ? Resource.Color.tertiaryGray :
                    ThemeHelper.IsDarkBack ? Resource.Color.unreadSecondaryDark : Resource.Color.unreadSecondary));
                vh.Name.SetHintTextColor(hintColor);
                vh.State.SetHintTextColor(hintColor);

                vh.Name.Text = string.Empty;
                vh.State.Text = string.Empty;
                vh.Name.Hint = Friends[position].Name;
                vh.State.Hint = str;
            }
            else 
            {
                // Hints are cleared here because a recycled holder may still carry a waiting row's
                // hints.
                vh.Name.Hint = string.Empty;
                vh.State.Hint = string.Empty;
                vh.Name.Text = Friends[position].Name;
                vh.State.Text = Friends[position].IsGroup ? GroupsDb.GetGroupMemberNames(user.Id, Friends[position].Id) : StringHandler.ResolveUserStateString(Friends[position].Status);
            }
            // A group shows the group icon, a broadcast group shows the broadcast icon, and a user
            // row shows neither.
            vh.Group.Visibility = Friends[position].IsGroup && !Friends[position].Broadcast ? ViewStates.Visible : ViewStates.Gone;
            vh.Broadcast.Visibility = Friends[position].IsGroup && Friends[position].Broadcast ? ViewStates.Visible : ViewStates.Gone;

            // The last row has no divider under it.
            vh.Divider.Visibility = position == Friends.Count - 1 ? ViewStates.Gone : ViewStates.Visible;

            if (IsFirstLoad)
            {
                // The image type is Broadcast for a broadcast group, Group for any other group,
                // and User otherwise.
                ifUIHelper.SetProfileImageAsync(vh.ProfilePicture, Friends[position].Picture, Friends[position].IsGroup ? Friends[position].Broadcast ? UserImageType.Broadcast : UserImageType.Group : UserImageType.User);
            }
            else
            {
                ifUIHelper.SetProfileImage(vh.ProfilePicture, Friends[position].Picture, Friends[position].IsGroup ? Friends[position].Broadcast ? UserImageType.Broadcast : UserImageType.Group : UserImageType.User);
            }

            vh.Divider.SetBackgroundColor(new Color(ContextCompat.GetColor(context, ThemeHelper.DividerColor)));

            // Following and location icons appear only when the adapter was made with
            // showFriendInfos set.
            vh.Following.Visibility = Friends[position].IsFollowing && showFriendInfos ? ViewStates.Visible : ViewStates.Gone;
            vh.Location.Visibility = Friends[position].AllowedMeLocation && showFriendInfos ? ViewStates.Visible : ViewStates.Gone;

            // A new listener is made on each bind and captures the position the row was bound for.
            var profileClicks = new ProfileClicks(this, adapter, position);

            (vh.ProfilePicture).SetOnClickListener(profileClicks);
            (vh.ListItemLayout).SetOnClickListener(profileClicks);

            // Activated and the check mark both mirror whether this position is selected.
            holder.ItemView.Activated = selectedItems.Contains(position);
            vh.Check.Visibility = selectedItems.Contains(position) ? ViewStates.Visible : ViewStates.Gone;
        }

        //***********************
        private class ProfileClicks : BaseClass, View.IOnClickListener
        {
            private readonly int position;
            private readonly FriendsAdapter list;
            private readonly IMultiSelectAdapter adapter;


            internal ProfileClicks(FriendsAdapter list, IMultiSelectAdapter adapter, int position)
            {
                this.list = list;
                this.adapter = adapter;
                this.position = position;
            }

            //***********************
            public void OnClick(View v)
            {
                // Rows waiting for confirmation ignore clicks; the check reads Friends when the
                // click happens, using the captured position.
                if (!list.Friends[position].NeedsConfirm) adapter.OnClick(v, position);
            }
        }
    }
}
