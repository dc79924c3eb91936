/*
 * Shows media folders as a RecyclerView grid of square tiles. Each tile holds the folder name, a
 * thumbnail of the folder's latest item and a small icon for the folder type. The constructor
 * sizes every tile by dividing the screen width by the column count, and builds one placeholder
 * drawable at that size for all tiles to share. Binding shows the placeholder at once, then loads
 * the thumbnail asynchronously; requestedItems records the last item asked for on each ImageView,
 * so a result that arrives after the view was recycled is thrown away. Taps come from the view
 * holder and are raised as ItemClick with the adapter position.
 */
using Android.Content;
using Android.Graphics.Drawables;
using Android.Views;
using Android.Widget;
using AndroidX.RecyclerView.Widget;
using Torrobex.Common;
using Torrobex.Shared;
using Com.Elretia.Typeface;
using System;
using System.Collections.Generic;

namespace Torrobex.UI
{
	internal class FolderAdapter : RecyclerView.Adapter
	{
		private readonly int columnCount;
		private readonly Context context;
		private readonly int picDimension;
		private readonly string appFolder;
		private readonly Drawable FolderPlaceholder;
		private readonly ImageFileUIHelper ifUIHelper;
		/// <summary>
		/// Holds the item most recently requested for each ImageView. A rebind overwrites the
		/// entry, and SetImage compares against it once the load finishes.
		/// </summary>
		private readonly Dictionary<ImageView, GalleryItem> requestedItems = new Dictionary<ImageView, GalleryItem>();

		internal event EventHandler<int>? ItemClick;

		internal FolderAdapter(Context Context, List<MediaFolder> Folder, int ColumnCount)
		{
			context = Context;
			this.Folder = Folder;
			columnCount = ColumnCount;
			appFolder = ConversationHelper.FOLDERNAME;

			ifUIHelper = new ImageFileUIHelper(context);

			// Tile edge in pixels, for example 1080 px wide over 3 columns gives 360. The division
			// is on integers before Convert runs, and a column count of zero throws
			// DivideByZeroException.
			picDimension = Convert.ToInt32(context.Resources!.DisplayMetrics!.WidthPixels / columnCount);
			FolderPlaceholder = IconHelper.FolderPlaceHolder(context, picDimension);
		}

		public override int ItemCount => Folder.Count;

		internal List<MediaFolder> Folder { get; set; }

		protected async void SetImage(ImageView PreviewImage, GalleryItem Item)
		{
			// Recorded before the await, so a rebind of the same view during the load replaces
			// this entry.
			requestedItems[PreviewImage] = Item;
			var bitmap = await ifUIHelper.GetBitmapImage(Item.Media!.Filename, picDimension, picDimension, Item.Type);

			// The view was rebound to another item while this bitmap loaded, so the result is
			// dropped and the newer request fills the view.
			if (!ReferenceEquals(requestedItems[PreviewImage], Item))
			{
				bitmap?.Dispose();
				return;
			}

			try
			{
				PreviewImage.SetImageBitmap(bitmap);
			}
			finally
			{
				// The bitmap wrapper is released whether or not setting it on the view throws.
				bitmap?.Dispose();
			}

			var layoutparam = PreviewImage.LayoutParameters;
			// The height is one pixel less than the tile edge, for example 360 becomes 359.
			layoutparam!.Height = picDimension - 1;
			PreviewImage.LayoutParameters = layoutparam;
		}

		private void OnClick(int position) => ItemClick?.Invoke(this, position);

		public override RecyclerView.ViewHolder OnCreateViewHolder(ViewGroup parent, int viewType)
		{
			var v = LayoutInflater.From(parent.Context)!.Inflate(Resource.Layout.folderItem, parent, false);
			var vh = new FolderViewHolder(v, OnClick);
			return vh;
		}

		public override void OnBindViewHolder(RecyclerView.ViewHolder holder, int position)
		{
			var vh = holder as FolderViewHolder;

			vh!.Picture.SetImageDrawable(FolderPlaceholder);

			// Column of this tile. With 3 columns, position 5 is column 2, the last one, so it
			// gets no right padding. Every tile gets 1 dp of bottom padding.
			var col = position % columnCount;
			vh.Layout.SetPadding(0, 0, col < (columnCount - 1) ? ifUIHelper.DPToPixel(1) : 0, ifUIHelper.DPToPixel(1));

			vh.Name.Selected = true;

			vh.Name.Text = Folder[position].Foldername;

			SetImage(vh.Picture, Folder[position].Latest);

			// The app folder is matched by name first, so it keeps its own icon even if its path
			// equals one of the special paths.
			if (Folder[position].Foldername == appFolder)
			{
				vh.Folder.SetImageResource(Resource.Drawable.zechat_small);
			}
			else if (Folder[position].Folderpath == MediaHelper.ALLIMAGES)
			{
				vh.Folder.SetImageDrawable(IconHelper.Drawable(context, GoogleMaterial.Icon.GmdImage, 18, Android.Resource.Color.White));
			}
			else if (Folder[position].Folderpath == MediaHelper.ALLVIDEOS)
			{
				vh.Folder.SetImageDrawable(IconHelper.Drawable(context, GoogleMaterial.Icon.GmdOndemandVideo, 18, Android.Resource.Color.White));
			}
			else
			{
				vh.Folder.SetImageDrawable(IconHelper.Drawable(context, GoogleMaterial.Icon.GmdFolder, 18, Android.Resource.Color.White));
			}
		}
	}
}
