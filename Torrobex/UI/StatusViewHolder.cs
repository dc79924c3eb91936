/*
 * Keeps the layout, emoji-capable state text and divider of one status row for a RecyclerView
 * adapter. The constructor fills these properties by running Cheeseknife injection on the item
 * view.
 */
using Android.Views;
using Android.Widget;

using AndroidX.Emoji.Widget;
using AndroidX.RecyclerView.Widget;

using Com.Lilarcor.Cheeseknife;

namespace Torrobex.UI
{
    internal class StatusViewHolder : RecyclerView.ViewHolder
    {
        [InjectView(Resource.Id.ctStatusItem)]
        internal LinearLayout StatusItemLayout { get; private set; }

        [InjectView(Resource.Id.lblState)]
        internal EmojiTextView State { get; private set; }

        [InjectView(Resource.Id.special_indicator)]
        internal View Divider { get; private set; }

        internal StatusViewHolder(View itemView) : base(itemView)
        {
            Cheeseknife.Inject(this, itemView);
        }
    }
}
