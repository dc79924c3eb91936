/*
 * Caches an invite row with a checkbox and reports each change of that box to the listener as a
 * ListSelect with the row position. A tap anywhere on the row flips the box while it is enabled,
 * so row taps and box taps both reach the listener through the same CheckedChange handler.
 */
using System;
using Android.Views;
using Android.Widget;
using Torrobex.Common;
using Com.Lilarcor.Cheeseknife;

namespace Torrobex.UI
{
    class InviteViewHolder : AndroidX.RecyclerView.Widget.RecyclerView.ViewHolder
    {
        [InjectView( Resource.Id.name )]
        internal TextView Name { get; private set; }
        [InjectView( Resource.Id.time )]
        internal TextView Time { get; private set; }
        [InjectView( Resource.Id.select )]
        internal CheckBox Select { get; private set; }
        [InjectView( Resource.Id.profilePicture )]
        internal ImageView ProfilePicture { get; private set; }

        internal InviteViewHolder( View itemView, Action<ListSelect> listener ) : base( itemView )
        {
            Cheeseknife.Inject( this, itemView );

            itemView.Click += ( sender, e ) =>
            {
                if ( Select.Enabled )
                    Select.Checked = !Select.Checked;
            };
            Select.CheckedChange += ( sender, e ) =>
            {
                listener( new ListSelect( ) { Position = Position, Selected = Select.Checked } );
            };
        }
    }
}
