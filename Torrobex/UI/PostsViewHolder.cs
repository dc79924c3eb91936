/*
 * Holds the views of one post row in a RecyclerView so an adapter can fill them without looking
 * them up again. The constructor runs Cheeseknife.Inject on the item view, which sets each
 * attributed property from its resource id. Because the setters are private, only that injection
 * assigns them.
 */
using Android.Views;
using Android.Widget;

using AndroidX.RecyclerView.Widget;

using Com.Lilarcor.Cheeseknife;

namespace Torrobex.UI
{
    internal class PostsViewHolder : RecyclerView.ViewHolder
    {
        [InjectView(Resource.Id.imgProfilePicture)]
        internal ImageView ProfilePicture { get; private set; }

        [InjectView(Resource.Id.lblPoster)]
        internal TextView Poster { get; private set; }

        [InjectView(Resource.Id.lblTimestamp)]
        internal TextView Timestamp { get; private set; }

        [InjectView(Resource.Id.imgFunction)]
        internal ImageView FunctionIcon { get; private set; }

        [InjectView(Resource.Id.lblMessage)]
        internal AndroidX.Emoji.Widget.EmojiTextView Message { get; private set; }

        [InjectView(Resource.Id.ctWebContainer)]
        internal LinearLayout WebContainer { get; private set; }

        [InjectView(Resource.Id.ctListItem)]
        internal LinearLayout ListItemLayout { get; private set; }


        /// <summary>
        /// The dot, top line, bottom line and special indicator views are exposed for the adapter
        /// to configure; this class never touches them itself.
        /// </summary>
        [InjectView(Resource.Id.dot_indicator)]
        internal View DotIndicator { get; private set; }

        [InjectView(Resource.Id.vwLineIndicatorTop)]
        internal View LineIndicatorTop { get; private set; }

        [InjectView(Resource.Id.vwLineIndicatorBottom)]
        internal View LineIndicatorBottom { get; private set; }

        [InjectView(Resource.Id.special_indicator)]
        internal View Divider { get; private set; }

        internal PostsViewHolder(View itemView) : base(itemView) 
        {
            Cheeseknife.Inject(this, itemView);
        }
    }
}
