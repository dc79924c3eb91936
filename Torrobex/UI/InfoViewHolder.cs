/*
 * Caches an info card row: a CardView with a label, a layout and an image on each side, all
 * injected by Cheeseknife from the item view when the holder is built.
 */
using Android.Views;
using Android.Widget;
using AndroidX.CardView.Widget;
using Com.Lilarcor.Cheeseknife;

namespace Torrobex.UI
{
    class InfoViewHolder : AndroidX.RecyclerView.Widget.RecyclerView.ViewHolder
    {
        [InjectView( Resource.Id.infoCard )]
        internal CardView InfoCard { get; private set; }
        [InjectView( Resource.Id.infoLabel )]
        internal TextView InfoLabel { get; private set; }
        [InjectView( Resource.Id.infoLayout )]
        internal LinearLayout InfoLayout { get; private set; }
        [InjectView ( Resource.Id.infoImageLeft )]
        internal ImageView InfoImageLeft { get; private set; }
        [InjectView ( Resource.Id.infoImageRight )]
        internal ImageView InfoImageRight { get; private set; }

        internal InfoViewHolder( View itemView ) : base( itemView ) { Cheeseknife.Inject( this, itemView ); }
    }
}
