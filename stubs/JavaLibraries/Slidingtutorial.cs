// Stand-in for the Java classes of the Slidingtutorial library (com.priletor.slidingtutorial): the managed types that its
// binding lacks, and the Java side of its TutorialFragment and TutorialOptions, which build the pager, indicator and buttons.
using System;
using System.Collections.Generic;
using Android.Content;
using Android.OS;
using Android.Runtime;
using Android.Views;
using Android.Widget;
using AndroidX.ViewPager.Widget;
using Java.Interop;

namespace Com.Priletor.Slidingtutorial
{
    public class PageOptions : Java.Lang.Object { }

    // Indicator dots: their colours.
    public class IndicatorOptions : Java.Lang.Object
    {
        public int ElementColorRes { get; private set; }
        public int SelectedElementColor { get; private set; }
        public static Builder NewBuilder(Android.Content.Context context) => new Builder();

        public sealed class Builder : Java.Lang.Object
        {
            readonly IndicatorOptions options = new IndicatorOptions();
            public Builder SetElementSizeRes(int res) => this;
            public Builder SetElementSpacingRes(int res) => this;
            public Builder SetElementColorRes(int res) { options.ElementColorRes = res; return this; }
            public Builder SetSelectedElementColor(int color) { options.SelectedElementColor = color; return this; }
            public IndicatorOptions Build() => options;
        }
    }

    // A tutorial page: its layout, inflated into the pager.
    public abstract class PageFragment : Android.App.Fragment
    {
        protected PageFragment() : base(IntPtr.Zero, JniHandleOwnership.DoNotTransfer) { }
        protected abstract int LayoutResId { get; }
        protected abstract TransformItem[] GetTransformItems();
        public override View OnCreateView(LayoutInflater inflater, ViewGroup container, Bundle savedInstanceState) => inflater.Inflate(LayoutResId, container, false);
    }

    // A view of a page that moves while the pages slide; the pager here does not move it.
    public class TransformItem : Java.Lang.Object
    {
        public static TransformItem Create(int viewResId, Direction direction, float shiftCoefficient) => new TransformItem();
    }

    public sealed class Direction : Java.Lang.Enum
    {
        internal Direction(IntPtr javaReference, JniHandleOwnership transfer) : base(javaReference, transfer) { }
        public static Direction LeftToRight { get; } = new Direction(IntPtr.Zero, JniHandleOwnership.DoNotTransfer);
        public static Direction RightToLeft { get; } = new Direction(IntPtr.Zero, JniHandleOwnership.DoNotTransfer);
    }
}

namespace JavaSide.com.priletor.slidingtutorial
{
    using IndicatorOptions = Com.Priletor.Slidingtutorial.IndicatorOptions;

    [JavaClass("com/priletor/slidingtutorial/TutorialOptions")]
    public sealed class TutorialOptions
    {
        internal Context context;
        internal bool useInfiniteScroll, showSkipButton;
        internal int pagesCount;
        internal int[] pagesColors;
        internal IndicatorOptions indicatorOptions;
        internal View.IOnClickListener onSkipClickListener;
        internal object pageProvider;
    }

    [JavaClass("com/priletor/slidingtutorial/TutorialOptions$Builder")]
    public sealed class TutorialOptionsBuilder
    {
        readonly TutorialOptions options = new TutorialOptions();
        internal TutorialOptionsBuilder(Context context) { options.context = context; }
        public TutorialOptionsBuilder setUseInfiniteScroll(bool value) { options.useInfiniteScroll = value; return this; }
        public TutorialOptionsBuilder setShowSkipButton(bool value) { options.showSkipButton = value; return this; }
        public TutorialOptionsBuilder setPagesCount(int value) { options.pagesCount = value; return this; }
        public TutorialOptionsBuilder setPagesColors(int[] value) { options.pagesColors = value; return this; }
        public TutorialOptionsBuilder setIndicatorOptions(IndicatorOptions value) { options.indicatorOptions = value; return this; }
        public TutorialOptionsBuilder setOnSkipClickListener(View.IOnClickListener value) { options.onSkipClickListener = value; return this; }
        public TutorialOptionsBuilder setTutorialPageProvider(object value) { options.pageProvider = value; return this; }
        public TutorialOptions build() => options;
    }

    // The tutorial: a pager of the provider's pages over the page colours, an indicator dot per page, a skip button and a separator.
    [JavaClass("com/priletor/slidingtutorial/TutorialFragment")]
    public class TutorialFragment
    {
        public static int EMPTY_FRAGMENT_POSITION = -1;
        const string OptionsSignature = "()Lcom/priletor/slidingtutorial/TutorialOptions;";
        TutorialOptions options;
        readonly List<object> listeners = new List<object>();
        readonly Dictionary<int, Android.App.Fragment> pages = new Dictionary<int, Android.App.Fragment>();
        LayoutInflater inflater;
        ViewGroup root;
        ViewPager viewPager;
        LinearLayout indicator;
        TextView skipButton;
        View separator;

        public static TutorialOptionsBuilder newTutorialOptionsBuilder(Context context) => new TutorialOptionsBuilder(context);
        public static TutorialFragment newInstance(TutorialOptions options) => new TutorialFragment { options = options };

        public TutorialOptions provideTutorialOptions() => options;
        public int getLayoutResId() => 0;

        public View onCreateView(LayoutInflater inflater, ViewGroup container, Bundle savedInstanceState)
        {
            this.inflater = inflater;
            options = (TutorialOptions)JavaVM.Call(this, "provideTutorialOptions", OptionsSignature);
            int layout = (int)JavaVM.Call(this, "getLayoutResId", "()I");
            var context = container?.Context ?? options.context;
            root = (layout == 0 ? null : inflater.Inflate(layout, container, false)) as ViewGroup ?? new FrameLayout(context);
            viewPager = new ViewPager(context) { Adapter = new Pages(options.pagesCount) };
            indicator = new LinearLayout(context);
            for (int i = 0; i < options.pagesCount; i++)
                indicator.AddView(new View(context));
            skipButton = new TextView(context) { Visibility = options.showSkipButton ? ViewStates.Visible : ViewStates.Gone };
            skipButton.Click += (s, e) => options.onSkipClickListener?.OnClick(skipButton);
            separator = new View(context);
            foreach (var view in new View[] { viewPager, indicator, skipButton, separator })
                root.AddView(view);
            viewPager.PageSelected += (s, e) =>
            {
                Open(e.Position);
                foreach (var listener in listeners.ToArray())
                    JavaVM.Call(listener, "onPageChanged", "(I)V", e.Position);
            };
            Open(0);
            return root;
        }

        // Shows a page: builds its fragment's view the first time, colours the back and the dots.
        void Open(int position)
        {
            if (!pages.ContainsKey(position))
            {
                var page = pages[position] = (Android.App.Fragment)JavaVM.Call(this, "getPage", "(I)Landroid/app/Fragment;", position);
                page.Activity = ((Android.App.Fragment)JavaVM.PeerOf(this))?.Activity;
                page.OnCreate(null);
                var view = page.OnCreateView(inflater, viewPager, null);
                page.OnViewCreated(view, null);
                viewPager.AddView(view);
            }
            root.SetBackgroundColor(new Android.Graphics.Color(getPageColor(position)));
            var dots = options.indicatorOptions;
            for (int i = 0; i < indicator.ChildCount; i++)
                indicator.GetChildAt(i).SetBackgroundColor(new Android.Graphics.Color(dots == null ? 0 : i == position ? dots.SelectedElementColor
                    : AndroidX.Core.Content.ContextCompat.GetColor(root.Context, dots.ElementColorRes)));
        }

        public Android.App.Fragment getPage(int position)
            => (Android.App.Fragment)JavaVM.Call(options.pageProvider, "providePage", "(I)Ljava/lang/Object;", position);
        public int getPageColor(int position) => options.pagesColors != null && position < options.pagesColors.Length ? options.pagesColors[position] : 0;
        public ViewPager getViewPager() => viewPager;
        public View getPagerIndicator() => indicator;
        public View getSkipButton() => skipButton;
        public View getSeparator() => separator;
        public TutorialOptions getTutorialOptions() => options;
        public bool addOnTutorialPageChangeListener(object listener) { if (listeners.Contains(listener)) return false; listeners.Add(listener); return true; }
        public bool removeOnTutorialPageChangeListener(object listener) => listeners.Remove(listener);

        sealed class Pages : PagerAdapter
        {
            readonly int count;
            public Pages(int count) { this.count = count; }
            public override int Count => count;
            public override bool IsViewFromObject(View view, Java.Lang.Object @object) => view == @object;
        }
    }
}
