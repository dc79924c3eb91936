/*
 * An ImageView that is always square: after the normal measurement it sets its height to its
 * measured width. A cell 200 pixels wide therefore gets an image 200 pixels tall, whatever height
 * the layout offered.
 */
using Android.Content;
using Android.Runtime;
using Android.Util;
using Android.Widget;

namespace Torrobex.UI
{
    [Register("garrilin.SquareImageView")]
    class SquareImageView : ImageView
    {
        public SquareImageView(Context context) : base(context) { }
        public SquareImageView(Context context, IAttributeSet attrs) : base(context, attrs) { }
        public SquareImageView(Context context, IAttributeSet attrs, int defStyle) : base(context, attrs, defStyle) { }

        protected override void OnMeasure(int widthMeasureSpec, int heightMeasureSpec)
        {
            base.OnMeasure(widthMeasureSpec, heightMeasureSpec);

            SetMeasuredDimension(MeasuredWidth, MeasuredWidth);
        }
    }
}
