/*
 * Extends the communication adapter with a bitmap cache keyed by file path or URL. It also adds a
 * helper that resets a row's container view before the row is bound again.
 */
using System.Collections.Concurrent;
using Android.Graphics;
using Android.Views;
using Android.Widget;

using Torrobex.Common;
using Torrobex.Shared;

namespace Torrobex.UI
{
    [Android.Runtime.Preserve(AllMembers = true)]
    #pragma warning disable XI0001
    internal class CommListAdapter : CommAdapter
    #pragma warning restore XI0001
    {
        protected readonly ConcurrentDictionary<string, Bitmap> imageCache;

        /// <summary>
        /// Hides the container, drops its child views and detaches its click listener, so a reused
        /// row shows nothing from its previous binding.
        /// </summary>
        protected void ClearContainer(LinearLayout Container)
        {
            Container.Visibility = ViewStates.Gone;
            if (Container.ChildCount > 0)
            {
                Container.RemoveAllViews();
            }
            Container.SetOnClickListener(null);
        }

        protected Bitmap GetImageFromCache(string FileOrUrl)
        {
            // A blank key and a key never cached both give null, so callers treat null as a cache
            // miss.
            if (string.IsNullOrWhiteSpace(FileOrUrl) || !imageCache.ContainsKey(FileOrUrl)) { return null; }
            return imageCache[FileOrUrl];
        }

        internal CommListAdapter(Android.App.Activity Activity) : base(Activity)
        {
            imageCache = new ConcurrentDictionary<string, Bitmap>();
        }
    }
}
