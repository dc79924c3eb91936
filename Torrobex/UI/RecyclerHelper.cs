/*
 * Applies common RecyclerView setup in one call. It sets an optional view cache of 20, the
 * fixed-size flag and no item animations. It also adds the scroll listener, layout manager and
 * adapter, skipping any that is null.
 */
using AndroidX.RecyclerView.Widget;

namespace Torrobex.UI
{
    [Android.Runtime.Preserve(AllMembers = true)]
    internal static class RecyclerHelper
    {
        internal static void ConfigureRecycler(RecyclerView List, RecyclerView.LayoutManager Layout, RecyclerView.Adapter Adapter, RecyclerView.OnScrollListener OnScrollListner = null, bool HasFixedSize = false, bool EnableCache = false)
        {
            if (EnableCache) { List.SetItemViewCacheSize(20); }
            List.HasFixedSize = HasFixedSize;
            List.SetItemAnimator(null);
            if (OnScrollListner != null) { List.AddOnScrollListener(OnScrollListner); }
            if (Layout != null) { List.SetLayoutManager(Layout); }
            if (Adapter != null) { List.SetAdapter(Adapter); }
        }
    }
}
