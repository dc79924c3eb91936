// Stand-in for Google.Android.Material (com.google.android.material) of the Material bindings.
using System;
using Android.Content;
using Android.Runtime;

namespace Google.Android.Material.TextField
{
    public class TextInputLayout : global::Android.Widget.LinearLayout
    {
        protected TextInputLayout(IntPtr javaReference, JniHandleOwnership transfer) : base(javaReference, transfer) { }
        public TextInputLayout(Context context) : base(context) { }
    }

    public class TextInputEditText : AndroidX.AppCompat.Widget.AppCompatEditText
    {
        protected TextInputEditText(IntPtr javaReference, JniHandleOwnership transfer) : base(javaReference, transfer) { }
        public TextInputEditText(Context context) : base(context) { }
    }
}

namespace Google.Android.Material.Tabs
{
    public class TabLayout : global::Android.Widget.FrameLayout
    {
        protected TabLayout(IntPtr javaReference, JniHandleOwnership transfer) : base(javaReference, transfer) { }
        public TabLayout(Context context) : base(context) { }
        public AndroidX.ViewPager.Widget.ViewPager ViewPager { get; private set; }
        // One tab per page, titled as its adapter names it.
        public System.Collections.Generic.List<string> Tabs { get; } = new System.Collections.Generic.List<string>();
        public void SetupWithViewPager(AndroidX.ViewPager.Widget.ViewPager viewPager)
        {
            ViewPager = viewPager;
            Tabs.Clear();
            for (var i = 0; i < (viewPager.Adapter?.Count ?? 0); i++) Tabs.Add(viewPager.Adapter.GetPageTitleFormatted(i)?.ToString());
        }
    }
}

namespace Google.Android.Material.AppBar
{
    public class AppBarLayout : global::Android.Widget.LinearLayout
    {
        public AppBarLayout(Context context) : base(context) { }
        readonly System.Collections.Generic.List<IOnOffsetChangedListener> listeners = new System.Collections.Generic.List<IOnOffsetChangedListener>();
        public void AddOnOffsetChangedListener(IOnOffsetChangedListener listener) => listeners.Add(listener);

        public interface IOnOffsetChangedListener : IJavaObject
        {
            void OnOffsetChanged(AppBarLayout appBarLayout, int verticalOffset);
        }
    }
}

namespace Google.Android.Material.FloatingActionButton
{
    public class FloatingActionButton : global::Android.Widget.ImageButton
    {
        public FloatingActionButton(Context context) : base(context) { }
        public FloatingActionButton(Context context, global::Android.Util.IAttributeSet attrs) : base(context, attrs) { }
    }
}

namespace Google.Android.Material.Navigation
{
    public abstract class NavigationBarView : global::Android.Widget.FrameLayout
    {
        protected NavigationBarView(Context context) : base(context) { }
        public global::Android.Views.IMenu Menu { get; } = new global::Android.Views.Menu();
    }
}

namespace Google.Android.Material.BottomNavigation
{
    public class BottomNavigationView : Navigation.NavigationBarView
    {
        public BottomNavigationView(Context context) : base(context) { }
    }

    public class BottomNavigationMenuView : global::Android.Widget.FrameLayout
    {
        public BottomNavigationMenuView(Context context) : base(context) { }
    }

    public class BottomNavigationItemView : global::Android.Widget.FrameLayout
    {
        public BottomNavigationItemView(Context context) : base(context) { }
    }
}
