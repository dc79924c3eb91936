/*
 * Caches the views of one chat list row so a chat adapter can bind them each time the row is
 * recycled. The views cover the name and last message, unread count, lifetime and progress parts.
 * Most views come from Cheeseknife injection by resource id; Progress is the one member built by
 * hand, wrapping the same itemView.
 */
using Android.Views;
using Android.Widget;
using AndroidX.Emoji.Widget;
using Com.Lilarcor.Cheeseknife;

namespace Torrobex.UI
{
    class ChatsViewHolder : AndroidX.RecyclerView.Widget.RecyclerView.ViewHolder
    {
        /// <summary>
        /// Get-only, so it is assigned once in the constructor and never replaced while the holder
        /// lives.
        /// </summary>
        internal ProgressView Progress { get; }
        [InjectView( Resource.Id.divider )]
        internal View Divider { get; private set; }
        [InjectView( Resource.Id.name )]
        internal TextView Name { get; private set; }
        [InjectView( Resource.Id.check )]
        internal ImageView Check { get; private set; }
        [InjectView( Resource.Id.group )]
        internal ImageView Group { get; private set; }
        [InjectView( Resource.Id.lifetime )]
        internal TextView Lifetime { get; private set; }
        [InjectView( Resource.Id.unreaded )]
        internal TextView Unreaded { get; private set; }
        [InjectView( Resource.Id.timestamp )]
        internal TextView Timestamp { get; private set; }
        [InjectView( Resource.Id.broadcast )]
        internal ImageView Broadcast { get; private set; }
        [InjectView( Resource.Id.specialImage )]
        internal ImageView SpecialImage { get; private set; }
        [InjectView( Resource.Id.specialState )]
        internal ImageView SpecialState { get; private set; }
        [InjectView( Resource.Id.profilePicture )]
        internal ImageView ProfilePicture { get; private set; }
        /// <summary>
        /// An EmojiTextView, so emoji in the last message render through the AndroidX emoji
        /// support.
        /// </summary>
        [InjectView( Resource.Id.lastMessage )]
        internal EmojiTextView LastMessage { get; private set; }
        [InjectView( Resource.Id.listItemLayout )]
        internal LinearLayout ListItemLayout { get; private set; }
        [InjectView( Resource.Id.progressContainer )]
        internal LinearLayout ProgressContainer { get; private set; }
        [InjectView( Resource.Id.lifetimeContainer )]
        internal LinearLayout LifetimeContainer { get; private set; }

        internal ChatsViewHolder( View itemView ) : base( itemView )
        {
            Cheeseknife.Inject( this, itemView );
            // Built after injection from the same itemView, so the injected views and this
            // progress helper work on one row layout.
            Progress = new ProgressView( itemView );
        }
    }
}
