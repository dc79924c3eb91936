/*
 * Caches the views of one friend row, a name and state text with several status icons and a
 * profile picture, injected by Cheeseknife when the holder is created.
 */
using Android.Views;
using Android.Widget;
using AndroidX.Emoji.Widget;
using Com.Lilarcor.Cheeseknife;

namespace Torrobex.UI
{
    class FriendsViewHolder : AndroidX.RecyclerView.Widget.RecyclerView.ViewHolder
    {
        [InjectView( Resource.Id.divider )]
        internal View Divider { get; private set; }
        [InjectView( Resource.Id.name )]
        internal TextView Name { get; private set; }
        [InjectView( Resource.Id.check )]
        internal ImageView Check { get; private set; }
        [InjectView( Resource.Id.group )]
        internal ImageView Group { get; private set; }
        [InjectView( Resource.Id.location )]
        internal ImageView Location { get; private set; }
        [InjectView( Resource.Id.broadcast )]
        internal ImageView Broadcast { get; private set; }
        [InjectView( Resource.Id.following )]
        internal ImageView Following { get; private set; }
        /// <summary>
        /// An EmojiTextView, so the state text can show emoji.
        /// </summary>
        [InjectView( Resource.Id.state )]
        internal EmojiTextView State { get; private set; }
        [InjectView( Resource.Id.profilePicture )]
        internal ImageView ProfilePicture { get; private set; }
        [InjectView( Resource.Id.listItemLayout )]
        internal LinearLayout ListItemLayout { get; private set; }

        /// <summary>
        /// Nothing here sets visibility or content; the views keep what the inflated layout gives
        /// them until they are bound.
        /// </summary>
        internal FriendsViewHolder( View itemView ) : base( itemView ) { Cheeseknife.Inject( this, itemView ); }
    }
}
