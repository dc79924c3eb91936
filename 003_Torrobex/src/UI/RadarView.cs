using Android.Content;
using Android.Util;
using Android.Views;

namespace Torrobex.UI
{
    /// <summary>
    /// The sweeping radar shown while nearby users are searched.
    /// </summary>
    internal class RadarView : View
    {
        public RadarView(Context context, IAttributeSet attrs) : base(context, attrs)
        {
        }

        internal bool ShowCircles { get; set; }

        internal void Start()
        {
        }

        internal void Stop()
        {
        }
    }
}
