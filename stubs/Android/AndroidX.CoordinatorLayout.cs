// Stand-in for AndroidX.CoordinatorLayout (androidx.coordinatorlayout) of the AndroidX bindings.
using Android.Content;

namespace AndroidX.CoordinatorLayout.Widget
{
    public class CoordinatorLayout : Android.Views.ViewGroup
    {
        public CoordinatorLayout(Context context) : base(context) { }
    }
}
