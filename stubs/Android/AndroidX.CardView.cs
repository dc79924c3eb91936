// Stand-in for AndroidX.CardView (androidx.cardview) of the AndroidX bindings.
using Android.Content;

namespace AndroidX.CardView.Widget
{
    public class CardView : Android.Widget.FrameLayout
    {
        public CardView(Context context) : base(context) { }
        public CardView(Context context, Android.Util.IAttributeSet attrs) : base(context, attrs) { }
        public void SetCardBackgroundColor(Android.Graphics.Color color) { }
        public void SetCardBackgroundColor(int color) { }
    }
}
