/*
 * Caches the views of one account row so a RecyclerView adapter can fill them on every bind
 * without searching the layout again.
 */
using Android.Views;
using Android.Widget;
using Com.Lilarcor.Cheeseknife;

namespace Torrobex.UI
{
    class AccountViewHolder : AndroidX.RecyclerView.Widget.RecyclerView.ViewHolder
    {
        [InjectView( Resource.Id.name )]
        internal TextView Name { get; private set; }
        [InjectView( Resource.Id.check )]
        internal ImageView Check { get; private set; }
        [InjectView( Resource.Id.provider )]
        internal TextView Provider { get; private set; }
        [InjectView( Resource.Id.accountName )]
        internal TextView AccountName { get; private set; }
        [InjectView( Resource.Id.profilePicture )]
        internal ImageView ProfilePicture { get; private set; }
        [InjectView( Resource.Id.listItemLayout )]
        internal LinearLayout ListItemLayout { get; private set; }

        /// <summary>
        /// Cheeseknife.Inject fills each [InjectView] property from itemView by its resource id;
        /// the private setters leave injection as the only writer.
        /// </summary>
        internal AccountViewHolder( View itemView ) : base( itemView ) { Cheeseknife.Inject( this, itemView ); }
    }
}
