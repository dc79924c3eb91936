/*
 * Pager adapter that shows gallery items as full-screen pages: audio becomes a player view, video
 * a preview image with a play button, GIFs an animated view and anything else a zoomable photo.
 * InstantiateItem builds, tags and adds each page, and DestroyItem releases the player, animation
 * or image held by that same page kind. Every tap is raised through ItemClick with the page
 * position. Bar heights are measured once at construction and used to pad the audio player.
 */
using System.Collections.Generic;
using Android.Graphics;
using Android.Views;
using Android.Widget;
using AndroidX.ViewPager.Widget;
using Com.Elretia.Typeface;
using Java.Lang;

using Torrobex.Common;
using Torrobex.Communication;
using Torrobex.Resources.Strings;
using Torrobex.Shared;
using Torrobex.Data;

namespace Torrobex.UI
{
    internal class GalleryAdapter : PagerAdapter
    {
        private readonly Android.App.Activity activity;
        private readonly int actionBarHeight;
        private readonly int statusBarHeight;
        private readonly ImageFileUIHelper ifUIHelper;

        /// <summary>
        /// Raised with the page index when a photo, GIF or play button is tapped; the adapter
        /// itself starts no playback.
        /// </summary>
        internal delegate void ItemClickEvent(int Position);
        internal event ItemClickEvent ItemClick;
        /// <summary>
        /// Tag prefix for page views, e.g. position 3 is tagged GalleryView3.
        /// </summary>
        internal static string VIEWNAME = "GalleryView";

        private void Clicked(int Position)
        {
            ItemClick?.Invoke(Position);
        }

        /// <summary>
        /// Blocks on the async loader, which yields a video preview frame or the decoded image
        /// file; a blank filename or a null bitmap leaves the view unchanged.
        /// </summary>
        private void SetImage(ImageView Image, GalleryItem Item)
        {
            if (string.IsNullOrWhiteSpace(Item.Media.Filename)) { return; }
            using (Bitmap bitmp = AsyncHelper.RunSync(() => Item.MediaType == MediaType.Video ? ifUIHelper.LoadVideoPreview(Item.Media.Filename) :
                ImageFileUIHelper.LoadBitmapFromFile(Item.Media.Filename, 0, 0)))
            {
                if (bitmp != null)
                {
                    Image.SetImageBitmap(bitmp);
                }
            }
        }

        internal GalleryAdapter(Android.App.Activity Activity)
        {
            activity = Activity;
            Medias = new List<ILifetimeItem>();
            ifUIHelper = new ImageFileUIHelper(activity);
            actionBarHeight = AndroidHelper.ActionBarHeight(activity);
            statusBarHeight = AndroidHelper.StatusBarHeight(activity);
            SoftButtonsBarHeight = AndroidHelper.NavigationBarHeight();
        }

        public override int Count
        {
            get { return Medias.Count; }
        }

        /// <summary>
        /// PositionNone tells the pager that every page has changed, so after NotifyDataSetChanged
        /// it destroys and rebuilds all pages rather than keeping old ones.
        /// </summary>
        public override int GetItemPosition(Object @object)
        {
            return PositionNone;
        }

        internal int SoftButtonsBarHeight { get; }
        internal List<ILifetimeItem> Medias { get; set; }

        private void AddViewToContainer(ViewGroup container, int position, View view)
        {
            view.Tag = $"{VIEWNAME}{position}";
            // -1 is MATCH_PARENT for both width and height, so each page fills the pager.
            container.AddView(view, -1, -1);
        }

        /// <summary>
        /// Pads the player by 16 dp on every side and adds the status and action bar heights on
        /// top. A left or right navigation bar adds its height on the right, a bottom one on the
        /// bottom. E.g. at 3x density: 48 + 72 status + 168 action gives a top padding of 288 px.
        /// </summary>
        internal void SetPlayerPadding(PlayerView Player, NavigationBarPositions Position)
        {
            int padding = ifUIHelper.DPToPixel(16);
            int top = padding + statusBarHeight + actionBarHeight;
            int left = padding;
            int right = Position == NavigationBarPositions.Left || Position == NavigationBarPositions.Right ? SoftButtonsBarHeight + padding : padding;
            int bottom = Position == NavigationBarPositions.Bottom ? SoftButtonsBarHeight + padding : padding;
            Player.SetPadding(left, top, right, bottom);
        }

        public override Object InstantiateItem(ViewGroup container, int position)
        {
            // Each item is read as a GalleryItem, and its media type picks the page kind.
            var Item = Medias[position] as GalleryItem;
            switch (Item.MediaType)
            {
                case MediaType.Audio:
                    var Player = new PlayerView(activity) { Filename = Item.Media.Filename, DisabledColor = Resource.Color.Gray, ForegroundColor = Android.Resource.Color.White, BackImage = Item.Media.Recorded ? Com.Elretia.Typeface.GoogleMaterial.Icon.GmdMic : GoogleMaterial.Icon.GmdHeadset };
                    // Without a soft button bar the player gets no navigation bar padding.
                    NavigationBarPositions Position = SoftButtonsBarHeight == 0 ? NavigationBarPositions.None : AndroidHelper.NavigationBarPosition();
                    SetPlayerPadding(Player, Position);
                    AddViewToContainer(container, position, Player);
                    return Player;
                case MediaType.Video:
                    var Inflater = (LayoutInflater)activity.GetSystemService(Android.Content.Context.LayoutInflaterService);
                    var Content = Inflater.Inflate(Resource.Layout.ViedoContainerView, null);
                    var Image = Content.FindViewById<ImageViews.Photo.PhotoView>(Resource.Id.imageView);
                    // The photo tap and the play button report the same position.
                    Image.PhotoTap += (sender, e) => Clicked(position);
                    SetImage(Image, Item);
                    var Play = Content.FindViewById<ImageView>(Resource.Id.btnPlay);
                    Play.SetImageDrawable(IconHelper.Drawable(activity, GoogleMaterial.Icon.GmdPlayCircleOutline, 80, Android.Resource.Color.White));
                    Play.Click += (sender, e) => Clicked(position);
                    AddViewToContainer(container, position, Content);
                    return Content;
                default:
                    // Files detected as GIF go to an animated view; other images go to a zoomable
                    // photo view.
                    if (ImageFileUIHelper.GetFileImageTypeFromHeader(Item.Media.Filename) == ImageType.GIF)
                    {
                        var Gif = new Com.Felipecsl.Gifimageview.Library.GifImageView(container.Context);
                        Gif.Click += (sender, e) => Clicked(position);
                        // A read or decode failure is swallowed, leaving an empty GIF view so the
                        // pager still gets a page.
                        try
                        {
                            Gif.SetBytes(System.IO.File.ReadAllBytes(Item.Media.Filename));
                            Gif.StartAnimation();
                        }
                        catch { }
                        AddViewToContainer(container, position, Gif);
                        return Gif;
                    }
                    else
                    {
                        var Picture = new ImageViews.Photo.PhotoView(container.Context);
                        Picture.PhotoTap += (sender, e) => Clicked(position);
                        SetImage(Picture, Item);
                        AddViewToContainer(container, position, Picture);
                        return Picture;
                    }
            }
        }

        public override bool IsViewFromObject(View view, Object item)
        {
            return view == item;
        }

        /// <summary>
        /// Releases what InstantiateItem created for this page kind, then removes the view: the
        /// audio player is disposed, and a GIF is stopped and its image cleaned up.
        /// </summary>
        public override void DestroyItem(ViewGroup container, int position, Object item)
        {
            if ((item as PlayerView) is PlayerView Player)
            {
                Player.DisposePlayer();
            }
            else if ((item as Com.Felipecsl.Gifimageview.Library.GifImageView) is Com.Felipecsl.Gifimageview.Library.GifImageView Gif)
            {
                Gif.Clear();
                ifUIHelper.CleanUpImageView(Gif);
            }
            else
            {
                // A still image page is the photo view itself, while a video page is the inflated
                // layout, so its inner image view is found by id.
                var Video = item is ImageViews.Photo.PhotoView videoView ? videoView : (item as View).FindViewById<ImageViews.Photo.PhotoView>(Resource.Id.imageView);
                ifUIHelper.CleanUpImageView(Video);
            }
            container.RemoveView(item as View);
        }
    }
}
