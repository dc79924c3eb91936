// Stand-in for the Java classes of the Slidingtutorial library (com.priletor.slidingtutorial) that binding 002 lacks.
using System;
using Android.Runtime;

namespace Com.Priletor.Slidingtutorial
{
    public class PageOptions : Java.Lang.Object { }

    // Indicator dots: their size, spacing and colours.
    public class IndicatorOptions : Java.Lang.Object
    {
        public int ElementSizeRes { get; private set; }
        public int ElementSpacingRes { get; private set; }
        public int ElementColorRes { get; private set; }
        public int SelectedElementColor { get; private set; }
        public static Builder NewBuilder(Android.Content.Context context) => new Builder();

        public sealed class Builder : Java.Lang.Object
        {
            readonly IndicatorOptions options = new IndicatorOptions();
            public Builder SetElementSizeRes(int res) { options.ElementSizeRes = res; return this; }
            public Builder SetElementSpacingRes(int res) { options.ElementSpacingRes = res; return this; }
            public Builder SetElementColorRes(int res) { options.ElementColorRes = res; return this; }
            public Builder SetSelectedElementColor(int color) { options.SelectedElementColor = color; return this; }
            public IndicatorOptions Build() => options;
        }
    }

    public abstract class PageFragment : Android.App.Fragment
    {
        protected PageFragment() : base(IntPtr.Zero, JniHandleOwnership.DoNotTransfer) { }
        protected abstract int LayoutResId { get; }
        protected abstract TransformItem[] GetTransformItems();
    }

    // A view of a page that moves while the pages slide.
    public class TransformItem : Java.Lang.Object
    {
        public int ViewResId { get; private set; }
        public Direction Direction { get; private set; }
        public float ShiftCoefficient { get; private set; }
        public static TransformItem Create(int viewResId, Direction direction, float shiftCoefficient)
            => new TransformItem { ViewResId = viewResId, Direction = direction, ShiftCoefficient = shiftCoefficient };
    }

    public sealed class Direction : Java.Lang.Enum
    {
        internal Direction(IntPtr javaReference, JniHandleOwnership transfer) : base(javaReference, transfer) { }
        public static Direction LeftToRight { get; } = new Direction(IntPtr.Zero, JniHandleOwnership.DoNotTransfer);
        public static Direction RightToLeft { get; } = new Direction(IntPtr.Zero, JniHandleOwnership.DoNotTransfer);
    }
}
