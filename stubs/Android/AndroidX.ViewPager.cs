// Stand-in for AndroidX.ViewPager (androidx.viewpager) of the AndroidX bindings.
using System;
using Android.Runtime;

namespace AndroidX.ViewPager.Widget
{
    public partial class ViewPager : Android.Views.ViewGroup
    {
        protected ViewPager(IntPtr javaReference, JniHandleOwnership transfer) : base(javaReference, transfer) { }

        public interface IPageTransformer : IJavaObject { }
    }
}

namespace AndroidX.ViewPager.Widget
{
    public partial class ViewPager
    {
        public class PageScrolledEventArgs : EventArgs
        {
            public PageScrolledEventArgs(int position, float positionOffset, int positionOffsetPixels) { Position = position; PositionOffset = positionOffset; PositionOffsetPixels = positionOffsetPixels; }
            public int Position { get; }
            public float PositionOffset { get; }
            public int PositionOffsetPixels { get; }
        }
    }
}
