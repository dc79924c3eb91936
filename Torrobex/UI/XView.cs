/*
 * Draws a red X over the view's whole area, one line from the top-left corner to the bottom-right
 * and one from the top-right to the bottom-left, sized by the measured width and height. The
 * Register attribute gives the class a Java name so layouts can refer to it. The three
 * constructors match the View constructors used by code and by layout inflation.
 */
using Android.Content;
using Android.Graphics;
using Android.Runtime;
using Android.Util;
using Android.Views;

namespace Torrobex.UI
{
    [Register("peerem.XView")]
    internal class XView : View
    {
        public XView(Context context) : base(context)
        {
        }

        public XView(Context context, IAttributeSet attrs) : base(context, attrs)
        {
        }

        public XView(Context context, IAttributeSet attrs, int defStyle) : base(context, attrs, defStyle)
        {
        }

        /// <summary>
        /// A new Paint is created on every draw, with anti-aliasing and a 20-pixel stroke.
        /// </summary>
        protected override void OnDraw(Canvas canvas)
        {
            float width = MeasuredWidth;
            float height = MeasuredHeight;

            Paint color = new Paint()
            {
                Alpha = 0,
                AntiAlias = true,
                Color = Color.Red,
                StrokeWidth = 20
            };

            canvas.DrawLine(0, 0, width, height, color);
            canvas.DrawLine(width, 0, 0, height, color);
        }
    }
}
