/*
 * Caches a desktop row's divider, name, active label, timestamp and layout, injected by
 * Cheeseknife from the row's resource ids when the holder is created.
 */
using Android.Views;
using Android.Widget;
using Com.Lilarcor.Cheeseknife;

namespace Torrobex.UI
{
    class DesktopViewHolder : AndroidX.RecyclerView.Widget.RecyclerView.ViewHolder
    {
        [InjectView( Resource.Id.divider )]
        internal View Divider { get; private set; }
        [InjectView( Resource.Id.name )]
        internal TextView Name { get; private set; }
        [InjectView( Resource.Id.active )]
        internal TextView Active { get; private set; }
        [InjectView( Resource.Id.timestamp )]
        internal TextView Timestamp { get; private set; }
        [InjectView( Resource.Id.listItemLayout )]
        internal LinearLayout ListItemLayout { get; private set; }

        /// <summary>
        /// Each holder is built once per inflated row and then reused.
        /// </summary>
        internal DesktopViewHolder( View itemView ) : base( itemView ) { Cheeseknife.Inject( this, itemView ); }
    }
}
