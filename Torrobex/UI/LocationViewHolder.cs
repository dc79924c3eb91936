using Android.Views;
using Android.Widget;
using Com.Lilarcor.Cheeseknife;

namespace Torrobex.UI
{
    /// <summary>
    /// Row holder for a location entry, showing a distance and a map icon.
    /// </summary>
    class LocationViewHolder : AndroidX.RecyclerView.Widget.RecyclerView.ViewHolder
    {
        [InjectView( Resource.Id.divider )]
        internal View Divider { get; private set; }
        [InjectView( Resource.Id.name )]
        internal TextView Name { get; private set; }
        [InjectView( Resource.Id.mapIcon )]
        internal ImageView MapIcon { get; private set; }
        [InjectView( Resource.Id.distance )]
        internal TextView Distance { get; private set; }
        [InjectView( Resource.Id.profilePicture )]
        internal ImageView ProfilePicture { get; private set; }

        /// <summary>
        /// The views are injected from itemView.
        /// </summary>
        internal LocationViewHolder( View itemView ) : base( itemView ) { Cheeseknife.Inject( this, itemView ); }
    }
}
