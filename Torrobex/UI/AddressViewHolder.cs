/*
 * Caches the views of one address row, from the divider to the type image, so an adapter binding
 * that row reuses them instead of looking them up each time.
 */
using Android.Views;
using Android.Widget;
using Com.Lilarcor.Cheeseknife;

namespace Torrobex.UI
{
    class AddressViewHolder : AndroidX.RecyclerView.Widget.RecyclerView.ViewHolder
    {
        [InjectView( Resource.Id.divider )]
        internal View Divider { get; private set; }
        [InjectView( Resource.Id.name )]
        internal TextView Name { get; private set; }
        [InjectView( Resource.Id.address )]
        internal TextView Address { get; private set; }
        [InjectView( Resource.Id.country )]
        internal TextView Country { get; private set; }
        [InjectView( Resource.Id.typeImage )]
        internal ImageView TypeImage { get; private set; }
        [InjectView( Resource.Id.listItemLayout )]
        internal LinearLayout ListItemLayout { get; private set; }

        /// <summary>
        /// Injection runs once per holder; RecyclerView then reuses the holder for other rows, so
        /// binding code has to reset every view it changes.
        /// </summary>
        internal AddressViewHolder( View itemView ) : base( itemView ) { Cheeseknife.Inject( this, itemView ); }
    }
}
