using System;
using Android.Content;
using Android.Graphics;
using Android.Util;
using Android.Views;

namespace Torrobex.UI
{
    /// <summary>
    /// The sweeping radar shown while nearby users are searched: its circles when ShowCircles is
    /// set, and a sweep that turns one step a frame from Start until Stop.
    /// </summary>
    internal class RadarView : View
    {
        private const int FRAMEMILLIS = 40;
        private const int SWEEPSTEP = 6;

        private readonly Paint paint = new Paint { AntiAlias = true, Color = Color.LightGray, StrokeWidth = 2 };
        private readonly Action frame;
        private int angle;
        private bool running;

        public RadarView(Context context, IAttributeSet attrs) : base(context, attrs)
        {
            paint.SetStyle(Paint.Style.Stroke);
            frame = NextFrame;
        }

        internal bool ShowCircles { get; set; }

        internal void Start()
        {
            if (running) return;
            running = true;
            PostDelayed(frame, FRAMEMILLIS);
        }

        internal void Stop()
        {
            running = false;
            RemoveCallbacks(frame);
            Invalidate();
        }

        private void NextFrame()
        {
            if (!running) return;
            angle = (angle + SWEEPSTEP) % 360;
            Invalidate();
            PostDelayed(frame, FRAMEMILLIS);
        }

        protected override void OnDraw(Canvas canvas)
        {
            base.OnDraw(canvas);
            float x = MeasuredWidth / 2f, y = MeasuredHeight / 2f, radius = Math.Min(x, y);
            if (ShowCircles)
                for (int i = 1; i <= 4; i++) canvas.DrawCircle(x, y, radius * i / 4, paint);
            if (running)
                canvas.DrawLine(x, y, x + radius * (float)Math.Cos(angle * Math.PI / 180), y + radius * (float)Math.Sin(angle * Math.PI / 180), paint);
        }
    }
}
