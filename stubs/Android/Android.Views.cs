// Stand-in for Android.Views (android.view) of Mono.Android.
using System;
using Android.Runtime;

namespace Android.Views
{
    public class View : Java.Lang.Object
    {
        protected View(IntPtr javaReference, JniHandleOwnership transfer) : base(javaReference, transfer) { }

        public interface IOnClickListener : IJavaObject { }
    }

    public abstract class ViewGroup : View
    {
        protected ViewGroup(IntPtr javaReference, JniHandleOwnership transfer) : base(javaReference, transfer) { }
    }

    public class Surface : Java.Lang.Object { }
}
