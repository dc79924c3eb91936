// Stand-in for AndroidX.RecyclerView (androidx.recyclerview) of the AndroidX bindings.
using System;
using Android.Content;
using Android.Runtime;
using Android.Views;

namespace AndroidX.RecyclerView.Widget
{
    public class RecyclerView : ViewGroup
    {
        protected RecyclerView(IntPtr javaReference, JniHandleOwnership transfer) : base(javaReference, transfer) { }
        public RecyclerView(Context context) : base(context) { }
        public RecyclerView(Context context, Android.Util.IAttributeSet attrs) : base(context, attrs) { }

        public const int ScrollStateIdle = 0, ScrollStateDragging = 1, ScrollStateSettling = 2;
        public const int NoPosition = -1;
        Adapter adapter;
        readonly System.Collections.Generic.List<IOnItemTouchListener> touchListeners = new System.Collections.Generic.List<IOnItemTouchListener>();
        public void SetAdapter(Adapter adapter) => this.adapter = adapter;
        public Adapter GetAdapter() => adapter;
        public LayoutManager GetLayoutManager() => layoutManager;
        LayoutManager layoutManager;
        public void SetLayoutManager(LayoutManager layout) => layoutManager = layout;
        public void AddOnItemTouchListener(IOnItemTouchListener listener) => touchListeners.Add(listener);
        readonly System.Collections.Generic.List<OnScrollListener> scrollListeners = new System.Collections.Generic.List<OnScrollListener>();
        public void AddOnScrollListener(OnScrollListener listener) => scrollListeners.Add(listener);
        public void RemoveOnScrollListener(OnScrollListener listener) => scrollListeners.Remove(listener);
        public bool HasFixedSize { get; set; }
        public int ItemViewCacheSize { get; private set; }
        public void SetItemViewCacheSize(int size) => ItemViewCacheSize = size;
        public ItemAnimator Animator { get; private set; }
        public void SetItemAnimator(ItemAnimator animator) => Animator = animator;
        public int ScrolledTo { get; private set; }
        public void ScrollToPosition(int position) => ScrolledTo = position;
        // Item views carry their adapter position in their tag here; nothing is laid out, so no view is under a point.
        public View FindChildViewUnder(float x, float y) => null;
        public int GetChildAdapterPosition(View child) => child?.Tag is Java.Lang.Object tag && int.TryParse(tag.ToString(), out var p) ? p : -1;

        public abstract class Adapter : Java.Lang.Object
        {
            public abstract int ItemCount { get; }
            public abstract void OnBindViewHolder(ViewHolder holder, int position);
            public virtual void OnBindViewHolder(ViewHolder holder, int position, System.Collections.Generic.IList<Java.Lang.Object> payloads) => OnBindViewHolder(holder, position);
            public abstract ViewHolder OnCreateViewHolder(ViewGroup parent, int viewType);
            public virtual int GetItemViewType(int position) => 0;
            public virtual void OnViewDetachedFromWindow(Java.Lang.Object holder) { }
            public bool HasStableIds { get; set; }
            public virtual long GetItemId(int position) => -1;
            // How often the views were told to refresh, for the host to redraw.
            public int Changes { get; private set; }
            public void NotifyDataSetChanged() => Changes++;
            public void NotifyItemChanged(int position) => Changes++;
            public void NotifyItemChanged(int position, Java.Lang.Object payload) => Changes++;
            public void NotifyItemRemoved(int position) => Changes++;
            public void NotifyItemRangeInserted(int positionStart, int itemCount) => Changes++;
        }

        public interface IOnItemTouchListener : IJavaObject { }

        public abstract class ViewHolder : Java.Lang.Object
        {
            protected ViewHolder(View itemView) { ItemView = itemView; }
            public View ItemView { get; }
            // The position it was last bound at.
            public int AdapterPosition { get; internal set; } = -1;
            public int Position => AdapterPosition;
        }

        public abstract class LayoutManager : Java.Lang.Object
        {
            public virtual Android.OS.IParcelable OnSaveInstanceState() => null;
            public virtual void OnRestoreInstanceState(Android.OS.IParcelable state) { }
        }

        public abstract class ItemAnimator : Java.Lang.Object { }

        public abstract class OnScrollListener : Java.Lang.Object
        {
            public virtual void OnScrollStateChanged(RecyclerView recyclerView, int newState) { }
            public virtual void OnScrolled(RecyclerView recyclerView, int dx, int dy) { }
        }

        public abstract class ItemDecoration : Java.Lang.Object
        {
        }
    }

    public class LinearLayoutManager : RecyclerView.LayoutManager
    {
        public LinearLayoutManager(Context context) { }
        public LinearLayoutManager(Context context, int orientation, bool reverseLayout) { Orientation = orientation; ReverseLayout = reverseLayout; }
        public int Orientation { get; set; } = Vertical;
        public bool ReverseLayout { get; set; }
        public const int Vertical = 1, Horizontal = 0;
        // Nothing is laid out here: the list shows from its first item.
        public int FindFirstVisibleItemPosition() => 0;
        public int FindLastVisibleItemPosition() => 0;
    }
}

namespace AndroidX.RecyclerView.Widget
{
    public class GridLayoutManager : LinearLayoutManager
    {
        public GridLayoutManager(Context context, int spanCount) : base(context) { SpanCount = spanCount; }
        public int SpanCount { get; set; }
        public SpanSizeLookup SpanSizeLookupValue { get; private set; }
        public void SetSpanSizeLookup(SpanSizeLookup spanSizeLookup) => SpanSizeLookupValue = spanSizeLookup;

        public abstract class SpanSizeLookup : Java.Lang.Object
        {
            public abstract int GetSpanSize(int position);
        }
    }
}
