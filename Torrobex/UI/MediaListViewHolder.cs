/*
 * Keeps the views of one media tile in a RecyclerView holder, so an adapter can bind an item
 * without searching the layout again; the constructor hands the item view to Cheeseknife, which
 * fills the properties marked with InjectView from their resource ids.
 */
using Android.Views;
using Android.Widget;
using Com.Lilarcor.Cheeseknife;

namespace Torrobex.UI
{
    /// <summary>
    /// Tile holder for a media item.
    /// </summary>
    class MediaListViewHolder : AndroidX.RecyclerView.Widget.RecyclerView.ViewHolder
    {
        /// <summary>
        /// Each setter is private, so these views are set only by the injection in the constructor
        /// and stay the same while the holder is recycled.
        /// </summary>
        [InjectView ( Resource.Id.play )]
        internal ImageView Play { get; private set; }
        [InjectView ( Resource.Id.check )]
        internal ImageView Check { get; private set; }
        [InjectView ( Resource.Id.picture )]
        internal ImageView Image { get; private set; }
        [InjectView ( Resource.Id.lifetime )]
        internal TextView Lifetime { get; private set; }
        [InjectView ( Resource.Id.layout )]
        internal FrameLayout Layout { get; private set; }
        [InjectView ( Resource.Id.specialState )]
        internal ImageView SpecialState { get; private set; }
        [InjectView ( Resource.Id.durationFilename )]
        internal TextView DurationFilename { get; private set; }
        [InjectView ( Resource.Id.lifetimeContainer )]
        internal LinearLayout LifetimeContainer { get; private set; }


        /// <summary>
        /// Cheeseknife binds every injected view.
        /// </summary>
        internal MediaListViewHolder ( View itemView ) : base ( itemView ) { Cheeseknife.Inject ( this, itemView ); }
    }
}
