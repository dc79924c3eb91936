/*
 * Grid adapter previewing the media queued for sending, with a remove button on each item and a
 * trailing plus tile. It keeps its own copy of the list, replaced on the main thread by
 * UpdateGallery, and raises OnRemove with the tapped position; the subscriber does the removal.
 * Image thumbnails load asynchronously, one decode at a time through loadLock, while audio and
 * file items show icons.
 */
using System;
using System.Threading;

using Android.App;
using Android.Content;
using Android.Graphics;
using Android.Graphics.Drawables;
using Android.Views;
using Android.Widget;

using AndroidX.Core.Content;

using Com.Elretia.Iconics.Typeface;
using Com.Elretia.Typeface;

using Xamarin.Essentials;

using Torrobex.Communication;
using Torrobex.Common;

namespace Torrobex.UI
{
	internal class MessageGalleryAdapter : BaseAdapter
	{
		internal delegate void RemoveEvent(int position);

		private readonly Activity activity;
		private readonly SendMedia internalMedias;
		private readonly ImageFileUIHelper ifUIHelper;
		/// <summary>
		/// Lets only one bitmap decode run at a time; other previews await their turn.
		/// </summary>
		private readonly SemaphoreSlim loadLock = new(1, 1);

		internal event RemoveEvent OnRemove;


		private void RemoveClick(object sender, EventArgs e)
		{
			// The tag holds the position stored in GetView.
			OnRemove?.Invoke(Convert.ToInt32((sender as ImageView).Tag));
		}

		private void AddToInternalImages(SendMedia medias)
		{
			internalMedias.Clear();
			internalMedias.AddRange(medias);
			// The plus tile is added only when some items exist and the limit is not reached; e.g.
			// with a limit of 10, three items give four tiles, ten give ten, none give none. Count
			// includes it, so GetMediaItem can return it.
			if (internalMedias.Count > 0 && internalMedias.Count < ConvConsts.MAXCHATIMAGESTOSEND)
			{
				internalMedias.Add(new MessageMediaItem { Type = MessageType.Picture, Filename = ImageFileUIHelper.PLUS });
			}
		}


		internal MessageGalleryAdapter(Activity activity)
		{
			this.activity = activity;
			internalMedias = new SendMedia();
			ifUIHelper = new ImageFileUIHelper(this.activity);
		}

		public override int Count
		{
			get { return internalMedias.Count; }
		}

		internal MessageMediaItem GetMediaItem(int position)
		{
			return internalMedias[position];
		}

		/// <summary>
		/// GetItem returns null and every id is 0; callers use GetMediaItem instead.
		/// </summary>
		public override Java.Lang.Object GetItem(int position)
		{
			return null;
		}

		public override long GetItemId(int position)
		{
			return 0;
		}

		private async void SetImage(SquareImageView previewImage, MessageMediaItem item)
		{
			previewImage.SetBackgroundColor(new Color(ContextCompat.GetColor(activity, Android.Resource.Color.Transparent)));
			previewImage.SetScaleType(ImageView.ScaleType.Center);

			if (item.Filename == ImageFileUIHelper.PLUS)
			{
				previewImage.SetImageDrawable(IconHelper.Drawable(activity, GoogleMaterial.Icon.GmdAdd, 36));
			}
			else
			{
				if (item.Type == MessageType.Audio || item.Type == MessageType.File)
				{ // "preview" of the sound file
					previewImage.SetBackgroundColor(new Color(ContextCompat.GetColor(activity, Resource.Color.arrowbackgroundcolor)));
					// Files get an icon chosen by their original name; audio shows a mic if
					// recorded, a headset otherwise.
					IIcon icon = item.Type == MessageType.File ? IconHelper.GetFileIcon(item.Original) : item.Recorded ? GoogleMaterial.Icon.GmdMic : GoogleMaterial.Icon.GmdHeadset;
					previewImage.SetImageDrawable(IconHelper.Drawable(activity, icon, 36, Android.Resource.Color.White));
				}
				else
				{
					Bitmap bitmap = null;
					await loadLock.WaitAsync();
					try
					{
						bitmap = await ifUIHelper.GetBitmapImage(item.Filename, 100, 100, item.Type, true);
					}
					finally
					{
						loadLock.Release();
					}
					previewImage.SetScaleType(ImageView.ScaleType.CenterCrop);  // kinyújtja és pozícionálja az átlátszó részek miatt
					if (bitmap != null)
					{
						previewImage.SetImageBitmap(bitmap);
						bitmap.Dispose();
					}
				}
			}
		}

		/// <summary>
		/// The items are copied right away, but the internal list is replaced and refreshed on the
		/// main thread so this can be called from any thread.
		/// </summary>
		internal void UpdateGallery(SendMedia medias)
		{
			// Copied on the caller's thread, so later changes to medias do not affect the pending
			// update.
			SendMedia snapshot = new SendMedia();
			snapshot.AddRange(medias);

			MainThread.BeginInvokeOnMainThread(() =>
			{
				AddToInternalImages(snapshot);
				NotifyDataSetChanged();
			});
		}

		public override Android.Views.View GetView(int position, Android.Views.View convertView, ViewGroup parent)
		{
			LayoutInflater li = (LayoutInflater)activity.GetSystemService(Context.LayoutInflaterService);
			// A new view is inflated on each call and convertView is not reused, so every tile
			// gets a fresh handler and image load.
			View viewItem = li.Inflate(Resource.Layout.conv_photo, null);

			ImageView imgBtn = viewItem.FindViewById<ImageView>(Resource.Id.imageRemove);
			imgBtn.Tag = position;
			// The plus tile has no remove button.
			imgBtn.Visibility = internalMedias[position].Filename == ImageFileUIHelper.PLUS ? ViewStates.Gone : ViewStates.Visible;
			imgBtn.SetImageDrawable(IconHelper.Drawable(activity, GoogleMaterial.Icon.GmdRemove, 10, Android.Resource.Color.White));
			imgBtn.Click += RemoveClick;

			SquareImageView imageView = viewItem.FindViewById<SquareImageView>(Resource.Id.storyImage);
			SetImage(imageView, internalMedias[position]);

			ImageView imgVideoBtn = viewItem.FindViewById<ImageView>(Resource.Id.imageVideo);
			imgVideoBtn.Visibility = internalMedias[position].Type == MessageType.Video ? ViewStates.Visible : ViewStates.Gone;
			imgVideoBtn.SetImageDrawable(IconHelper.Drawable(activity, GoogleMaterial.Icon.GmdPlayCircleOutline, 20, Android.Resource.Color.White));

			return viewItem;
		}
	}
}
