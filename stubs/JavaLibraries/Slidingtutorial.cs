// Stand-in for the Java classes of the Slidingtutorial library (com.priletor.slidingtutorial) that binding 002 lacks.
using System;
using Android.Runtime;

namespace Com.Priletor.Slidingtutorial
{
    public class PageOptions : Java.Lang.Object { }

    public class IndicatorOptions : Java.Lang.Object { }

    public abstract class PageFragment : Android.App.Fragment
    {
        protected PageFragment() : base(IntPtr.Zero, JniHandleOwnership.DoNotTransfer) { }
    }

    public class TransformItem : Java.Lang.Object { }

    public sealed class Direction : Java.Lang.Enum
    {
        internal Direction(IntPtr javaReference, JniHandleOwnership transfer) : base(javaReference, transfer) { }
    }
}
