/*
 * Holds the name, picture and check views of one search result row and reports clicks on it. Each
 * click calls the listener with Position read at click time, so a recycled holder reports the row
 * it currently shows.
 */
using System;

using Android.Views;
using Android.Widget;

using AndroidX.RecyclerView.Widget;

using Com.Lilarcor.Cheeseknife;

namespace Torrobex.UI
{
    internal class SearchViewHolder : RecyclerView.ViewHolder
    {
        [InjectView(Resource.Id.lblName)]
        internal TextView Name { get; private set; }

        [InjectView(Resource.Id.imgProfilePicture)]
        internal ImageView ProfilePicture { get; private set; }

        [InjectView(Resource.Id.imgCheck)]
        internal ImageView Check { get; private set; }

        internal SearchViewHolder(View itemView, Action<int> listener) : base(itemView)
        {
            Cheeseknife.Inject(this, itemView);
            itemView.Click += (sender, e) => listener(Position);
        }
    }
}
