/*
 * Preference row that shows a title, a summary and an image loaded from data or a URL, either as a
 * square profile picture or as a wide cover. SetImage stores the source and mode and calls
 * ShowImage, which applies them to the bound ImageView. OnBindViewHolder finds the views in the
 * custom layout and calls ShowImage again, so an image set before binding appears once the row is
 * bound.
 */
using Android.Content;
using Android.Content.Res;
using Android.Text;
using Android.Util;
using Android.Views;
using Android.Views.Animations;
using Android.Widget;
using Torrobex.Common;
using AndroidX.Preference;

namespace Torrobex.UI
{
    [global::Android.Runtime.Register("garrilin.ImagePreference")]
    internal class ImagePreference : Preference
    {
        ImageView image;
        string dataOrUrl;
        ProfileImageType mode;

        /// <summary>
        /// Does nothing until OnBindViewHolder has supplied the image view.
        /// </summary>
        void ShowImage()
        {
            if (image != null)
            {
                image.Visibility = ViewStates.Visible;
                var ifUIHelper = new ImageFileUIHelper();
                switch (mode)
                {
                    case ProfileImageType.Profile:
                        // Profile images are 48 by 48dp.
                        var psize = ifUIHelper.DPToPixel(48);
                        image.LayoutParameters.Width = psize;
                        image.LayoutParameters.Height = psize;
                        ifUIHelper.SetProfileImage(image, dataOrUrl, UserImageType.User, 0, string.Empty, psize, psize);
                        break;
                    case ProfileImageType.Cover:
                        // Cover images are 120dp wide and 48dp high.
                        var width = ifUIHelper.DPToPixel(120);
                        var height = ifUIHelper.DPToPixel(48);
                        image.LayoutParameters.Width = width;
                        image.LayoutParameters.Height = height;
                        ifUIHelper.SetImage(image, dataOrUrl, width, height, 0, false, false, 0, string.Empty, false, UserImageType.User);
                        break;
                }
                // Needed because the existing layout params were changed in place rather than
                // replaced.
                image.RequestLayout();
            }
        }

        public ImagePreference(Context context, IAttributeSet attrs, int defStyle) : base(context, attrs, defStyle)
        {
            LayoutResource = Resource.Layout.ImagePreferenceLayout;
        }

        public ImagePreference(Context context, IAttributeSet attrs) : this(context, attrs, 0)
        {
        }

        internal void SetImage(string DataOrUrl, ProfileImageType Mode)
        {
            mode = Mode;
            dataOrUrl = DataOrUrl;
            ShowImage();
        }

        public override void OnBindViewHolder(PreferenceViewHolder holder)
        {
            base.OnBindViewHolder(holder);
            // A row can be bound more than once, so the image field is refreshed on each bind.
            image = (ImageView)holder.FindViewById(Resource.Id.image);
            ShowImage();
            var titleview = (TextView)holder.FindViewById(Resource.Id.title);
            titleview.Text = Title;
            var desrview = (TextView)holder.FindViewById(Resource.Id.summary);
            desrview.Text = (Summary);
        }
    }
}
