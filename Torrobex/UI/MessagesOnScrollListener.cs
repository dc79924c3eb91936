using AndroidX.RecyclerView.Widget;
using Torrobex.Logs;
using System.Threading;

namespace Torrobex.UI
{
    using Shared;

    /// <summary>
    /// The chat list is laid out in reverse: the oldest loaded message is its last item. Older
    /// messages are asked for when that item comes into view while scrolling up.
    /// </summary>
    internal class MessagesOnScrollListener : RecyclerView.OnScrollListener
    {
        private readonly IScrollListner activity;
        private readonly LinearLayoutManager layoutManager;
        private readonly SemaphoreSlim scrollLock = new SemaphoreSlim(1, 1);

        internal MessagesOnScrollListener(IScrollListner activity, LinearLayoutManager layoutManager)
        {
            this.activity = activity;
            this.layoutManager = layoutManager;
        }

        public async override void OnScrolled(RecyclerView recyclerView, int dx, int dy)
        {
            base.OnScrolled(recyclerView, dx, dy);

            await scrollLock.WaitAsync();
            try
            {
                int totalItemCount = recyclerView.GetAdapter().ItemCount;
                if ((recyclerView.GetAdapter() as ISrollAdapter).HasElementsInDb && dy < 0 &&
                    layoutManager.FindLastVisibleItemPosition() + 1 >= totalItemCount)
                    await activity.AddNewItems(totalItemCount);
            }
            catch (Java.Lang.Exception e)
            {
                LogHelper.Debug(nameof(MessagesOnScrollListener) + " - " + nameof(OnScrolled), e.Message, false);
            }
            finally
            {
                scrollLock.Release();
            }
        }
    }
}
