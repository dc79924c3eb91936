// Stand-in for AndroidX.ViewPager (androidx.viewpager) of the AndroidX bindings.
using System;
using Android.Runtime;

namespace AndroidX.ViewPager.Widget
{
    public partial class ViewPager : Android.Views.ViewGroup
    {
        protected ViewPager(IntPtr javaReference, JniHandleOwnership transfer) : base(javaReference, transfer) { }
        public ViewPager(Android.Content.Context context) : base(context) { }
        public ViewPager(Android.Content.Context context, Android.Util.IAttributeSet attrs) : base(context, attrs) { }

        PagerAdapter adapter;
        int currentItem;
        public PagerAdapter Adapter { get => adapter; set { adapter = value; currentItem = 0; pages.Clear(); Populate(); } }
        public int OffscreenPageLimit { get; set; } = 1;
        public int CurrentItem { get => currentItem; set => SetCurrentItem(value, true); }

        // The pages within OffscreenPageLimit of the current one are instantiated, as Android's populate does.
        readonly System.Collections.Generic.Dictionary<int, Java.Lang.Object> pages = new System.Collections.Generic.Dictionary<int, Java.Lang.Object>();
        void Populate()
        {
            if (adapter == null) return;
            for (var i = Math.Max(0, currentItem - OffscreenPageLimit); i <= Math.Min(adapter.Count - 1, currentItem + OffscreenPageLimit); i++)
                if (!pages.ContainsKey(i)) pages[i] = adapter.InstantiateItem(this, i);
            if (pages.TryGetValue(currentItem, out var current)) adapter.SetPrimaryItem(this, currentItem, current);
        }

        public void SetCurrentItem(int item, bool smoothScroll)
        {
            if (adapter == null || item < 0 || item >= adapter.Count || item == currentItem) return;
            currentItem = item;
            Populate();
            PageSelected?.Invoke(this, new PageSelectedEventArgs(item));
            PageScrolled?.Invoke(this, new PageScrolledEventArgs(item, 0, 0));
        }
        public event EventHandler<PageSelectedEventArgs> PageSelected;
        public event EventHandler<PageScrolledEventArgs> PageScrolled;

        public class PageSelectedEventArgs : EventArgs
        {
            public PageSelectedEventArgs(int position) { Position = position; }
            public int Position { get; }
        }

        public interface IPageTransformer : IJavaObject { }
    }
}

namespace AndroidX.ViewPager.Widget
{
    public partial class ViewPager
    {
        public class PageScrolledEventArgs : EventArgs
        {
            public PageScrolledEventArgs(int position, float positionOffset, int positionOffsetPixels) { Position = position; }
            public int Position { get; }
        }
    }
}

namespace AndroidX.ViewPager.Widget
{
    public abstract class PagerAdapter : Java.Lang.Object
    {
        public const int PositionNone = -2;
        public abstract int Count { get; }
        public virtual int GetItemPosition(Java.Lang.Object @object) => -1;
        public virtual Java.Lang.Object InstantiateItem(Android.Views.ViewGroup container, int position) => null;
        public abstract bool IsViewFromObject(Android.Views.View view, Java.Lang.Object @object);
        public virtual void DestroyItem(Android.Views.ViewGroup container, int position, Java.Lang.Object @object) { }
        // The page shown now, as the pager tells its adapter.
        public virtual void SetPrimaryItem(Android.Views.ViewGroup container, int position, Java.Lang.Object @object) { }
        public virtual Java.Lang.ICharSequence GetPageTitleFormatted(int position) => null;
        public int Changes { get; private set; }
        public void NotifyDataSetChanged() => Changes++;
    }
}
