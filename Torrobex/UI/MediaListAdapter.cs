/*
 * Binds a grid of gallery entries in which group labels span a full row and media items fill
 * single cells sized to an equal share of the screen width. The adapter subscribes its own span
 * callback to the SpanSizeLookup it creates, so span queries for each position come back to it to
 * decide whether a cell is a label. Binding either rebuilds a cell fully or, when a single JSON
 * payload describing a LifetimeInfo arrives, refreshes only the lifetime badge and removes items
 * marked expired. Selection positions come from the base class, but labels are excluded both when
 * toggling and when reading the selected set.
 */
using System;
using System.Threading.Tasks;
using Android.Graphics;
using Android.Graphics.Drawables;
using Android.Views;
using AndroidX.Core.Content;
using AndroidX.RecyclerView.Widget;
using System.Collections.Generic;
using System.Linq;
using Android.Widget;
using Com.Elretia.Typeface;
using Torrobex.Common;
using Torrobex.Communication;
using Torrobex.Json;
using Torrobex.Shared;

namespace Torrobex.UI
{
    /// <summary>
    /// Need to know if a Group and how much Spans it spans
    /// </summary>
    internal class SpanSizeLookup : GridLayoutManager.SpanSizeLookup
    {
        /// <summary>
        /// An out parameter lets the handler hand back the span for a position.
        /// </summary>
        internal delegate void GetSpanSizeEvent(int Position, out int SpanSize);
        internal event GetSpanSizeEvent OnGetSpanSize;

        public override int GetSpanSize(int Position)
        {
            // Stays 1 when no handler is attached, because Invoke is then skipped and spanSize
            // keeps this value.
            int spanSize = 1;

            OnGetSpanSize?.Invoke(Position, out spanSize);

            return spanSize;
        }
    }

    /// <summary>
    /// Gallery of media items grouped by labels: ItemCount is needed for ItemTouchHelper
    /// </summary>
    internal class MediaListAdapter : CommAdapter
    {
        /// <summary>
        /// Number of grid columns, and also the span a group label takes so that labels fill a
        /// whole row.
        /// </summary>
        private readonly int columnCount;
        /// <summary>
        /// Edge length in pixels of one cell: the screen width divided by the column count.
        /// </summary>
        private readonly int picDimension;

        /// <summary>
        /// Mixed list of labels and media items; adapter positions index straight into it, and
        /// every entry is cast to GalleryItem when read.
        /// </summary>
        protected List<ILifetimeItem> items;

        /// <summary>
        /// Placeholders are built once at cell size and shown while the real thumbnail is still
        /// loading.
        /// </summary>
        private readonly Drawable FilePlaceHolder;
        private readonly Drawable AudioPlaceholder;
        private readonly Drawable VideoPlaceholder;
        private readonly Drawable ImagePlaceholder;
        #region Constructor
        internal MediaListAdapter(MultiSelectActivity Activity, int ColumnCount) : base(Activity)
        {
            columnCount = ColumnCount;
            items = new List<ILifetimeItem>();

            // Routes every span query made on this lookup back to GetSpanSize below; it only has
            // an effect once a GridLayoutManager is given it.
            SpanSizeLookup = new SpanSizeLookup();
            SpanSizeLookup.OnGetSpanSize += GetSpanSize;

            // Integer division happens before the conversion, e.g. 1080 pixels over 3 columns
            // gives 360.
            picDimension = Convert.ToInt32(activity.Resources.DisplayMetrics.WidthPixels / columnCount);
            FilePlaceHolder = IconHelper.FilePlaceHolder(Activity, picDimension);
            AudioPlaceholder = IconHelper.AudioPlaceHolder(Activity, picDimension);
            VideoPlaceholder = IconHelper.VideoPlaceHolder(Activity, picDimension);
            ImagePlaceholder = IconHelper.ImagePlaceHolder(Activity, picDimension);
        }
        #endregion

        #region myMethods 
        /// <summary>
        /// Turns the base class's selected positions into items and skips any group label; the
        /// HashSet drops duplicate entries.
        /// </summary>
        private HashSet<GalleryItem> GetSelectedItems()
        {
            HashSet<GalleryItem> ret = new HashSet<GalleryItem>();

            GalleryItem gi;
            foreach (int selected in selectedItems)
            {
                gi = items[selected] as GalleryItem;
                if (gi.MediaType != MediaType.Group)
                {
                    ret.Add(gi);  // Group label not selectable! Items only.
                }
            }
            return ret;
        }
        // Event called by SpanSizeLookup
        private void GetSpanSize(int position, out int spanSize)
        {
            // A label takes all columns and a media item one, e.g. with 4 columns a label spans 4.
            spanSize = (items[position] as GalleryItem).MediaType == MediaType.Group ? columnCount : 1;
        }

        /// <summary>
        /// Runs as async void, so callers continue before the bitmap is set and the placeholder
        /// from HandleItem stays visible until then.
        /// </summary>
        private async void SetImage(ImageView PreviewImage, GalleryItem Item)
        {
            PreviewImage.SetBackgroundColor(new Color(ContextCompat.GetColor(activity, Android.Resource.Color.Transparent)));

            ViewGroup.LayoutParams Params = PreviewImage.LayoutParameters;
            // Audio and file entries get an icon centered on a dark background instead of a
            // thumbnail, and their width is forced to the cell size.
            if (Item.MediaType == MediaType.Audio || Item.MediaType == MediaType.File)
            {
                Params.Width = picDimension;
                PreviewImage.SetScaleType(ImageView.ScaleType.Center);
                PreviewImage.SetBackgroundColor(new Color(ContextCompat.GetColor(activity, Resource.Color.DarkNabarText)));
                // File icons depend on the original file name; audio shows a microphone when
                // recorded, otherwise a headset.
                PreviewImage.SetImageDrawable((Item.MediaType == MediaType.File) ? IconHelper.Drawable(activity, IconHelper.GetFileIcon(Item.Media.Original), 60, Android.Resource.Color.White):
                                                                                   IconHelper.Drawable(activity, Item.Media.Recorded ? GoogleMaterial.Icon.GmdMic : GoogleMaterial.Icon.GmdHeadset, 60, Android.Resource.Color.White));

            }
            else
            {
                // All other types load a bitmap scaled to the square cell and crop it to fill.
                using (Bitmap bmImage = await ifUIHelper.GetBitmapImage(Item.Media.Filename, picDimension, picDimension, Item.Type, scale:true))
                {
                    PreviewImage.SetScaleType(ImageView.ScaleType.CenterCrop);
                    PreviewImage.SetImageBitmap(bmImage);
                }
            }
            // Applied after either branch so every type ends with the same cell height.
            Params.Height = picDimension - 1;
            PreviewImage.LayoutParameters = Params;
        }

        // Set status (Lifetime or share) only for other's or if own lifetime gets deleted
        private void SetItemStatus(MediaListViewHolder ViewHolder, GalleryItem CurrentItem, int Lifetime)
        {
            // Visible for items of others, or for own items when DeleteOwnLifetime is set, and
            // only if the item has a lifetime or may be shared.
            ViewHolder.LifetimeContainer.Visibility = (!CurrentItem.IsSender || Globals.DeleteOwnLifetime) && (CurrentItem.Lifetime != 0 || CurrentItem.AllowShare) ? ViewStates.Visible : ViewStates.Gone;
            if (ViewHolder.LifetimeContainer.Visibility == ViewStates.Visible)
            {
                if (CurrentItem.MediaType == MediaType.Image)
                {   // Make LifetimeContainer smaller with a rounded background for pictures
                    int lifetimePadding = ifUIHelper.DPToPixel(2);
                    int topPadding = ifUIHelper.DPToPixel(1);
                    ViewHolder.LifetimeContainer.SetPadding(lifetimePadding, topPadding, lifetimePadding, lifetimePadding);
                    ViewHolder.LifetimeContainer.SetBackgroundResource(Resource.Drawable.roundrect_backcolor);
                }
                int forecolor = CurrentItem.MediaType == MediaType.Image ? Android.Resource.Color.White : Resource.Color.MessageOther;
                // Shows the passed countdown with 1 as the floor: Lifetime 7 shows 7s, 0 or a
                // negative value shows 1s; share-only items show no text.
                ViewHolder.Lifetime.Text = CurrentItem.Lifetime != 0 ? $"{(Lifetime > 0 ? Lifetime : 1)}s" : string.Empty;
                // Within the visible case the sender test is always false, so the color depends on
                // the countdown alone: above 10 seconds the normal color, 10 or less the disabled
                // one.
                ViewHolder.Lifetime.SetTextColor(new Color(ContextCompat.GetColor(activity, CurrentItem.IsSender && !Globals.DeleteOwnLifetime || Lifetime > 10 ? forecolor : Resource.Color.Control_Disabled)));
                // A timer icon takes precedence over the share icon when both apply.
                if (CurrentItem.Lifetime != 0)
                {
                    ViewHolder.SpecialState.SetImageDrawable(IconHelper.Drawable(activity, GoogleMaterial.Icon.GmdTimer, 8, forecolor));
                }
                else if (CurrentItem.AllowShare)
                {
                    ViewHolder.SpecialState.SetImageDrawable(IconHelper.Drawable(activity, GoogleMaterial.Icon.GmdForward, 8, forecolor));
                }
            }
        }
        /// <summary>
        /// The 500 ms delay lets the last countdown frame show before removal. The item's current
        /// position is looked up after the awaits, since the list may shift in the meantime.
        /// </summary>
        private async void RemoveExpiredItem(GalleryItem CurrentItem)
        {
            await Task.Delay(500);
            // The activity must be a CommActivity; its user and friend identify the conversation
            // the message is deleted from.
            CommActivity ca = (CommActivity)activity;
            string id = ca.User.Id;
            string chatPartnerId = ca.Friend.Id;
            bool isGroup = ca.Friend.IsGroup;
            // Remove on Database
            await ConversationHelper.DeleteMessages(id, chatPartnerId, isGroup, new List<GalleryItem>() { CurrentItem });
            // A reference match finds this exact instance, so an equal-looking item elsewhere is
            // not removed; -1 means it has already left the list.
            int currentPosition = items.FindIndex(i => ReferenceEquals(i, CurrentItem));
            if (currentPosition < 0)
            {
                return;
            }
            items.RemoveAt(currentPosition);
            NotifyItemRemoved(currentPosition);
        }

        private void HandleGroup(RecyclerView.ViewHolder holder, int position)
        {
            GroupViewHolder gvh = holder as GroupViewHolder;
            gvh.GroupLabel.Text = (items[position] as GalleryItem).Name;
            // Modern always uses the white shape; other themes pick dark or light by background
            // brightness.
            gvh.GroupLayout.SetBackgroundResource(ThemeHelper.BackTheme == ThemeHelper.BackColors.Modern? Resource.Color.roundrect_white : ThemeHelper.IsDarkBack? Resource.Color.roundrect_dark : Resource.Color.roundrect_light);
        }

        private void HandleItem(RecyclerView.ViewHolder holder, int position, LifetimeInfo Info)
        {
            GalleryItem item = items[position] as GalleryItem;
            MediaListViewHolder mvh = holder as MediaListViewHolder;

            // No payload, or the Full refresh mode, rebuilds the whole cell; any other mode only
            // updates the badge.
            if (Info == null || Info.Mode == ItemRefreshMode.Full)
            {
                // Initialize
                mvh.Play.Visibility = ViewStates.Gone;
                mvh.DurationFilename.Visibility = ViewStates.Gone;
                switch (item.MediaType)
                {
                    case MediaType.File:
                        mvh.Image.SetImageDrawable(FilePlaceHolder);
                        break;
                    case MediaType.Audio:
                        mvh.Image.SetImageDrawable(AudioPlaceholder);
                        break;
                    case MediaType.Video:
                        mvh.Image.SetImageDrawable(VideoPlaceholder);
                        break;
                    case MediaType.Image:
                        mvh.Image.SetImageDrawable(ImagePlaceholder);
                        break;
                }
                // Height is set now so the placeholder already fills a full cell before SetImage
                // finishes.
                ViewGroup.LayoutParams Params = mvh.Image.LayoutParameters;
                Params.Height = picDimension - 1;
                mvh.Image.LayoutParameters = Params;
                SetImage(mvh.Image, item);  // Set real Thumbnail

                mvh.Check.Visibility = selectedItems.Contains(position) ? ViewStates.Visible : ViewStates.Gone;
                // Black check mark on audio cells, white on all others.
                mvh.Check.SetImageDrawable(IconHelper.Drawable(activity, GoogleMaterial.Icon.GmdCheck, 36, item.MediaType == MediaType.Audio ? Android.Resource.Color.Black : Android.Resource.Color.White));

                // Column index comes from the position inside the group; all but the last column
                // get a 1 dp right gap, e.g. with 3 columns GroupPosition 5 is column 2 and gets
                // none, while every cell gets a 1 dp bottom gap.
                int pos = item.GroupPosition % columnCount;
                mvh.Layout.SetPadding(0, 0, pos < columnCount - 1 ? ifUIHelper.DPToPixel(1) : 0, ifUIHelper.DPToPixel(1));
                Params = mvh.Layout.LayoutParameters;
                // The container copies the image size so the overlays line up with the thumbnail.
                Params.Width = mvh.Image.LayoutParameters.Width;
                Params.Height = mvh.Image.LayoutParameters.Height;
                mvh.Layout.LayoutParameters = Params;

                if (item.MediaType == MediaType.Video)
                {
                    // The play overlay is hidden while the video is selected.
                    mvh.Play.Visibility =  selectedItems.Contains(position) ? ViewStates.Gone : ViewStates.Visible;
                    mvh.Play.SetImageDrawable(IconHelper.Drawable(activity, GoogleMaterial.Icon.GmdPlayCircleOutline, 40, Android.Resource.Color.White));
                }
                if (item.MediaType == MediaType.Audio)
                {
                    mvh.DurationFilename.Visibility = ViewStates.Visible;
                    // Length is in milliseconds, e.g. 125000 becomes a TimeSpan of two minutes
                    // five seconds, formatted with Globals.Timeformat.
                    int Duration = item.Media.Length;
                    if (Duration == 0)
                    {   // Length unknown: need to find it out from the file
                        Duration = ifUIHelper.GetAudioVideoDuration(item.Media.Filename);
                    }
                    TimeSpan ts = new TimeSpan(0, 0, 0, 0, Duration);
                    mvh.DurationFilename.Text = ts.ToString(Globals.Timeformat);
                }
                if (item.MediaType == MediaType.File)
                {
                    mvh.DurationFilename.Visibility = ViewStates.Visible;
                    mvh.DurationFilename.Text = item.Media.Original;
                }
                SetItemStatus(mvh, item, item.Lifetime);
                // Activated mirrors the selection state of this position on the item view.
                holder.ItemView.Activated = selectedItems.Contains(position);
            }
            else
            {   // Update only status and Timer
                // Uses the countdown carried by the payload, not the lifetime stored on the item.
                SetItemStatus(mvh, item, Info.Lifetime);
                // Expiry is read from the item's own Lifetime field, where -1000 marks it; removal
                // then runs in the background as async void.
                if (item.Lifetime == -1000)
                {   // Expired -> Remove Item
                    RemoveExpiredItem(item);
                }
            }
        }
        #endregion

        #region baseOverrides 
        internal SpanSizeLookup SpanSizeLookup { get; }

        public override RecyclerView.ViewHolder OnCreateViewHolder(ViewGroup parent, int viewType)
        {
            // View type 0 is a media cell and anything else a group label, matching
            // GetItemViewType.
            View view = LayoutInflater.From(parent.Context).Inflate(viewType == 0 ? Resource.Layout.item_media_grid : Resource.Layout.item_media_grid_group, parent, false);
            RecyclerView.ViewHolder holder = viewType == 0 ? new MediaListViewHolder(view) : (RecyclerView.ViewHolder) new GroupViewHolder(view);
            return holder;
        }

        // Called on initial draw and after NotifyItemChange
        public override void OnBindViewHolder(RecyclerView.ViewHolder holder, int position, IList<Java.Lang.Object> payloads)
        {
            // Standard rebuild when LifetimeInfo is not part of payloads or payloads size is 0.
            if (holder is GroupViewHolder)
            {
                HandleGroup(holder, position);
                return;
            }

            LifetimeInfo Info = null;
            // Only exactly one payload is read; none or several batched payloads lead to a full
            // rebind with Info left null.
            if (payloads != null && payloads.Count == 1)
            {
                // The payload is a JSON string; a blank one also leads to a full rebind.
                string s = Convert.ToString(payloads[0]);
                if (!string.IsNullOrWhiteSpace(s))
                {
                    Info = JsonHelper.ConvertToObject<LifetimeInfo>(s);
                }
            }
            HandleItem(holder, position, Info);  // Has to check Info == null
        }

        public override void ToggleSelection(int Position)
        {
            // Group labels never enter the selection.
            if ((items[Position] as GalleryItem).MediaType!= MediaType.Group)
            {
                base.ToggleSelection(Position);
            }
        }

        public override int GetItemViewType(int position)
        {
            return (items[position] as GalleryItem).MediaType == MediaType.Group ? 1 : 0;
        }

        // For ItemTouchHelper: to know when it is empty and resize Dialog
        public override int ItemCount => items.Count;

        /// <summary>
        /// Builds a new set on every read.
        /// </summary>
        internal HashSet<GalleryItem> SelectedItems => GetSelectedItems();
        #endregion

        #region internalMethods 
        /// <summary>
        /// Exposes the live list rather than a copy, so changes made through it raise no change
        /// notifications.
        /// </summary>
        internal List<ILifetimeItem> Items => items;

        internal void Update(List<ILifetimeItem> NewItems)
        {
            // Keeps the caller's list instance and redraws every cell.
            items = NewItems;
            NotifyDataSetChanged();
        }
        #endregion
    }
}
