/*
 * Image view that shows a group icon as a round image. On every layout pass it loads a PNG of the
 * icon, rendered by GroupHelper at the view's current width, into this view through FFImageLoading
 * with a circle transformation. Exceptions thrown while starting the load are ignored.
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

namespace Torrobex.UI {
    [global::Android.Runtime.Register("garrilin.GroupImageView")]
    class GroupImageView : ImageView {

        private Task<Stream> GroupStream(CancellationToken arg) {
            var image = IconHelper.Drawable(Context, GoogleMaterial.Icon.GmdGroup, 0, 0, 2131100501);
            // The icon is rendered square at the view's width, Right - Left.
            return GroupHelper.ImageStream(image, Right - Left);
        }

        private void SetGroup() {
            try {
                var ifUIHelper = new ImageFileUIHelper(Context);
                ImageService.Instance.LoadStream(GroupStream).Transform(new CircleTransformation()).Into(this);
            }
            catch { }
        }


        public GroupImageView(Context context) : base(context) {
        }

        public GroupImageView(Context context, IAttributeSet attrs) : base(context, attrs) {

        }

        public GroupImageView(Context context, IAttributeSet attrs, int defStyle)
            : base(context, attrs, defStyle) {

        }

        protected override void OnLayout(bool changed, int left, int top, int right, int bottom) {
            // Runs before the base layout on every layout pass.
            SetGroup();
            base.OnLayout(changed, left, top, right, bottom);
        }
    }
}
