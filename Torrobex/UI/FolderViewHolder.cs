/*
 * Caches a folder tile's views and reports a tap anywhere on the tile to the adapter through a
 * callback that carries the row position.
 */
using System;
using Android.Views;
using Android.Widget;
using Com.Lilarcor.Cheeseknife;

namespace Torrobex.UI
{
    class FolderViewHolder : AndroidX.RecyclerView.Widget.RecyclerView.ViewHolder
    {
        [InjectView( Resource.Id.name )]
        internal TextView Name { get; private set; }
        [InjectView( Resource.Id.folder )]
        internal ImageView Folder { get; private set; }
        [InjectView( Resource.Id.picture )]
        internal ImageView Picture { get; private set; }
        [InjectView( Resource.Id.layout )]
        internal FrameLayout Layout { get; private set; }

        internal FolderViewHolder( View itemView, Action<int> listener ) : base( itemView )
        {
            Cheeseknife.Inject( this, itemView );

            itemView.Click += ( sender, e ) =>
            {
                // Position is read when the tap happens, not when the holder is built, so a
                // recycled holder reports the row it shows now.
                listener( Position );
            };
        }
    }
}
