/*
 * Caches the label and layout of a group header row, filled by Cheeseknife injection when the
 * holder is created.
 */
using Android.Views;
using Android.Widget;
using Com.Lilarcor.Cheeseknife;

namespace Torrobex.UI
{
    class GroupViewHolder : AndroidX.RecyclerView.Widget.RecyclerView.ViewHolder
    {
        [InjectView( Resource.Id.groupLabel )]
        internal TextView GroupLabel { get; private set; }
        [InjectView( Resource.Id.groupLayout )]
        internal LinearLayout GroupLayout { get; private set; }

        internal GroupViewHolder( View itemView ) : base( itemView ) { Cheeseknife.Inject( this, itemView ); }
    }
}
