/*
 * Caches the timestamp, label, image and layout of one call row, filled once by Cheeseknife when
 * the holder is built.
 */
using Android.Views;
using Android.Widget;
using Com.Lilarcor.Cheeseknife;

namespace Torrobex.UI
{
    class CallViewHolder : AndroidX.RecyclerView.Widget.RecyclerView.ViewHolder
    {
        [InjectView( Resource.Id.timestamp )]
        internal TextView Timestamp { get; private set; }
        [InjectView( Resource.Id.callLabel )]
        internal TextView CallLabel { get; private set; }
        [InjectView( Resource.Id.callImage )]
        internal ImageView CallImage { get; private set; }
        [InjectView( Resource.Id.callLayout )]
        internal LinearLayout CallLayout { get; private set; }

        /// <summary>
        /// The references stay fixed for the holder's whole life.
        /// </summary>
        internal CallViewHolder( View itemView ) : base( itemView ) { Cheeseknife.Inject( this, itemView ); }
    }
}
