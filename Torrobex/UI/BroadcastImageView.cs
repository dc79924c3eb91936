/*
 * Image view that shows a broadcast-tower font icon as a round image. On every layout pass it asks
 * FFImageLoading to load a PNG stream that GroupHelper renders at the view's current width, and
 * applies a circle transformation. Any exception thrown while starting the load is swallowed.
 */
using System.IO;
using System.Threading;
using System.Threading.Tasks;
using Android.App;
using Android.Content;
using Android.Graphics;
using Android.Util;
using Android.Widget;
using FFImageLoading;
using FFImageLoading.Transformations;
using Com.Elretia.Iconics;
using Com.Elretia.Typeface;
using Torrobex.Common;

namespace Torrobex.UI
{
    [global::Android.Runtime.Register("garrilin.BroadcastImageView")]
    class BroadcastImageView : ImageView
    {
        private Task<Stream> BroadcastStream(CancellationToken arg)
        {
            var image = IconHelper.Drawable(Context, FontAwesome.Icon.FawBroadcastTower, 0, 0, 2131100501);
            // Right - Left is the view's laid-out width, so the icon is rendered as a square of
            // that size.
            return GroupHelper.ImageStream(image, Right - Left);
        }

        private void SetBroadcast()
        {
            try
            {
                var ifUIHelper = new ImageFileUIHelper(Context);
                ImageService.Instance.LoadStream(BroadcastStream).Transform(new CircleTransformation()).Into(this);
            }
            catch { }
        }


        public BroadcastImageView(Context context) : base(context)
        {
        }

        public BroadcastImageView(Context context, IAttributeSet attrs) : base(context, attrs)
        {

        }

        public BroadcastImageView(Context context, IAttributeSet attrs, int defStyle)
            : base(context, attrs, defStyle)
        {

        }

        protected override void OnLayout(bool changed, int left, int top, int right, int bottom)
        {
            // Runs before base.OnLayout on every layout, including passes where changed is false.
            SetBroadcast();
            base.OnLayout(changed, left, top, right, bottom);
        }
    }
}
