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

        public const int ScrollStateIdle = 0, ScrollStateDragging = 1;
        public const int NoPosition = -1;
        Adapter adapter;
        readonly System.Collections.Generic.List<IOnItemTouchListener> touchListeners = new System.Collections.Generic.List<IOnItemTouchListener>();
        public void SetAdapter(Adapter adapter)
        {
            if (this.adapter != null) this.adapter.Observer = null;
            this.adapter = adapter;
            if (adapter != null) adapter.Observer = this;
            BindAll();
        }

        // Every row the adapter offers is created and bound and held as a child, laid out one under another, RowHeight high;
        // as in Android, only once the list is shown (neither it nor a parent gone).
        public const int RowHeight = 100;
        readonly System.Collections.Generic.List<ViewHolder> holders = new System.Collections.Generic.List<ViewHolder>();
        bool layoutPending;
        internal override void Shown() { if (layoutPending) BindAll(); else base.Shown(); }
        internal void BindAll()
        {
            layoutPending = !IsLaidOut;
            if (layoutPending) return;
            RemoveAllViews();
            holders.Clear();
            for (var i = 0; i < (adapter?.ItemCount ?? 0); i++)
            {
                var holder = adapter.OnCreateViewHolder(this, adapter.GetItemViewType(i));
                holders.Add(holder);
                AddView(holder.ItemView);
                Bind(holder, i, new Java.Lang.Object[0]);
            }
        }

        internal void Bind(int position, Java.Lang.Object payload)
        {
            if (position < 0 || position >= holders.Count) BindAll();
            else Bind(holders[position], position, payload == null ? new Java.Lang.Object[0] : new[] { payload });
        }

        void Bind(ViewHolder holder, int position, System.Collections.Generic.IList<Java.Lang.Object> payloads)
        {
            holder.AdapterPosition = position;
            holder.ItemView.Top = position * RowHeight;
            holder.ItemView.Bottom = holder.ItemView.Top + RowHeight;
            holder.ItemView.Right = Context?.Resources.DisplayMetrics.WidthPixels ?? 0;
            adapter.OnBindViewHolder(holder, position, payloads);
        }
        public Adapter GetAdapter() => adapter;
        public LayoutManager GetLayoutManager() => layoutManager;
        LayoutManager layoutManager;
        public void SetLayoutManager(LayoutManager layout) => layoutManager = layout;
        public void AddOnItemTouchListener(IOnItemTouchListener listener) => touchListeners.Add(listener);
        readonly System.Collections.Generic.List<OnScrollListener> scrollListeners = new System.Collections.Generic.List<OnScrollListener>();
        public void AddOnScrollListener(OnScrollListener listener) => scrollListeners.Add(listener);
        public void RemoveOnScrollListener(OnScrollListener listener) => scrollListeners.Remove(listener);
        public bool HasFixedSize { get; set; }
        public void SetItemViewCacheSize(int size) { }
        public void SetItemAnimator(ItemAnimator animator) { }
        public void ScrollToPosition(int position) { }
        public View FindChildViewUnder(float x, float y)
        {
            for (var i = ChildCount - 1; i >= 0; i--)
                if (GetChildAt(i) is View v && x >= v.Left && x < v.Right && y >= v.Top && y < v.Bottom) return v;
            return null;
        }
        public int GetChildAdapterPosition(View child) => holders.Find(h => h.ItemView == child)?.AdapterPosition ?? NoPosition;

        // A touch goes to the item touch listeners first, as Android's dispatch does; the one that intercepts it gets it.
        public override bool DispatchTouchEvent(MotionEvent e)
        {
            foreach (var l in touchListeners.ToArray())
                if (l.OnInterceptTouchEvent(this, e)) { l.OnTouchEvent(this, e); return true; }
            return false;
        }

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
            // The list it is set on binds its rows again when told of a change.
            internal RecyclerView Observer { get; set; }
            public void NotifyDataSetChanged() => Observer?.BindAll();
            public void NotifyItemChanged(int position) => Observer?.Bind(position, null);
            public void NotifyItemChanged(int position, Java.Lang.Object payload) => Observer?.Bind(position, payload);
            public void NotifyItemRemoved(int position) => Observer?.BindAll();
            public void NotifyItemRangeInserted(int positionStart, int itemCount) => Observer?.BindAll();
        }

        public interface IOnItemTouchListener : IJavaObject
        {
            bool OnInterceptTouchEvent(RecyclerView recyclerView, MotionEvent e);
            void OnTouchEvent(RecyclerView recyclerView, MotionEvent e);
            void OnRequestDisallowInterceptTouchEvent(bool disallowIntercept);
        }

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
        public GridLayoutManager(Context context, int spanCount) : base(context) { }
        public void SetSpanSizeLookup(SpanSizeLookup spanSizeLookup) { }

        public abstract class SpanSizeLookup : Java.Lang.Object
        {
            public abstract int GetSpanSize(int position);
        }
    }
}
