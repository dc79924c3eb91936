// Stand-in for AndroidX.ViewPager (androidx.viewpager) of the AndroidX bindings.
using System;
using Android.Runtime;

namespace AndroidX.ViewPager.Widget
{
    public class ViewPager : Android.Views.ViewGroup
    {
        protected ViewPager(IntPtr javaReference, JniHandleOwnership transfer) : base(javaReference, transfer) { }

        public interface IPageTransformer : IJavaObject { }
    }
}
