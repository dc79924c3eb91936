/*
 * Drives endless loading for a RecyclerView. When the user scrolls down to the end of the loaded
 * items and the adapter's HasElementsInDb is true, it asks the owning IScrollListner to add items,
 * passing the current item count. It also pauses FFImageLoading work while the list is dragged and
 * resumes it once scrolling is idle. A one-slot SemaphoreSlim keeps OnScrolled runs from doing
 * their end-of-list checks at the same time.
 */
using AndroidX.RecyclerView.Widget;
using Torrobex.Logs;
using FFImageLoading;
using System;
using System.Threading;

namespace Torrobex.UI
{
    using Shared;

    internal class PostsOnScrollListener : RecyclerView.OnScrollListener
    {
        private readonly IScrollListner fragment;
        private readonly LinearLayoutManager layoutManager;
        private readonly SemaphoreSlim scrollLock = new SemaphoreSlim(1, 1);

        internal PostsOnScrollListener(IScrollListner fragment, LinearLayoutManager layoutManager)
        {
            this.fragment = fragment;
            this.layoutManager = layoutManager;
        }

        public override void OnScrollStateChanged(RecyclerView recyclerView, int newState)
        {
            base.OnScrollStateChanged(recyclerView, newState);

            switch (newState)
            {
                // No case handles settling, so image work paused by a drag stays paused through a
                // fling until the list goes idle.
                case RecyclerView.ScrollStateIdle:
                    ImageService.Instance.SetPauseWork(false);
                    break;
                case RecyclerView.ScrollStateDragging:
                    ImageService.Instance.SetPauseWork(true);
                    break;
            }
        }

        public async override void OnScrolled(RecyclerView recyclerView, int dx, int dy)
        {
            base.OnScrolled(recyclerView, dx, dy);

            // OnScrolled is async void, so calls can overlap. The semaphore makes each later call
            // wait, which keeps two calls from starting AddNewItems for the same end of list.
            await scrollLock.WaitAsync();

            try
            {
                bool hasItems = (recyclerView.GetAdapter() as ISrollAdapter).HasElementsInDb;

                if (hasItems)
                {
                    int visibleItemCount = recyclerView.ChildCount;
                    int totalItemCount = recyclerView.GetAdapter().ItemCount;
                    int firstVisibleItemPosition = layoutManager.FindFirstVisibleItemPosition();

                    // Loading starts only when scrolling down and the visible range reaches the
                    // end. For example, 10 children from position 40 with 50 items gives 50 >= 50.
                    if ((visibleItemCount + firstVisibleItemPosition) >= totalItemCount && dy > 0)
                        await fragment.AddNewItems(totalItemCount);
                }
            }
            catch (Java.Lang.Exception e)
            {
                LogHelper.Debug(nameof(PostsOnScrollListener) + " - " + nameof(OnScrolled), e.Message, false);
            }
            finally
            {
                // Released in finally, so an exception during the check or the load does not leave
                // later scroll events waiting.
                scrollLock.Release();
            }
        }
    }
}
