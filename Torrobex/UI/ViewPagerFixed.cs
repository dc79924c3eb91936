using Android.Content;
using Android.Util;
using Android.Views;
using AndroidX.ViewPager.Widget;

namespace Torrobex.UI
{
    /// <summary>
    /// A view pager for zoomable pages: the touch errors that a zooming child causes are dropped
    /// instead of ending the app.
    /// </summary>
    internal class ViewPagerFixed : ViewPager
    {
        public ViewPagerFixed(Context context, IAttributeSet attrs) : base(context, attrs)
        {
        }

        public override bool OnInterceptTouchEvent(MotionEvent ev)
        {
            try
            {
                return base.OnInterceptTouchEvent(ev);
            }
            catch (Java.Lang.IllegalArgumentException)
            {
                return false;
            }
        }
    }
}
