/*
 * Base RecyclerView adapter that adds the host activity, a conversation helper and an image/file
 * UI helper to the multi-select selection state. Each adapter builds its own pair of helpers.
 */
using Android.App;

using Torrobex.Common;
using Torrobex.Shared;

namespace Torrobex.UI
{
    [Android.Runtime.Preserve(AllMembers = true)]
    #pragma warning disable XI0001
    internal class CommAdapter : MultiSelectAdapater
    #pragma warning restore XI0001
    {
        protected readonly Activity activity;
        protected readonly ImageFileUIHelper ifUIHelper;
        protected readonly ConversationHelper convHelper;

        internal CommAdapter(Activity Activity)
        {
            activity = Activity;
            convHelper = new ConversationHelper();
            ifUIHelper = new ImageFileUIHelper(activity);
        }
    }
}
