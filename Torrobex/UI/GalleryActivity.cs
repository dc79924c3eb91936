using System;
using System.Collections.Generic;
using System.Linq;
using System.Threading.Tasks;
using Android.App;
using Android.Content.PM;
using Android.Graphics;
using Android.Graphics.Drawables;
using Android.OS;
using Android.Views;
using Android.Widget;
using AndroidX.AppCompat.Widget;
using AndroidX.Core.Content;
using AndroidX.ViewPager.Widget;
using Torrobex.Common;
using Torrobex.Communication;
using Torrobex.Json;
using Torrobex.Resources.Strings;
using Torrobex.Shared;
using Com.Elretia.Typeface;
using ImageViews.Photo;

namespace Torrobex.UI
{
	[Activity(Label = "@string/my_name", ConfigurationChanges = ConfigChanges.Orientation | ConfigChanges.ScreenSize, LaunchMode = LaunchMode.SingleTask)]
	internal class GalleryActivity : GalleryBaseActivity
	{
		private bool fromList;
		private TextView lblInfo, lblLifetime, lblProgress;
		private GalleryItem currentItem;
		private LifetimeHandler lifetime;
		private ViewPagerFixed viewPager;
		private ImageView imgSpecialState;
		private FullscreenHelper fullscreen;
		private OrientationListner orientationListner;

		private void StartVideo(int position)
		{
			new CommonFunctions(this).StartVideo(userId, friendId, (viewPager.Adapter as GalleryAdapter).Medias[position] as GalleryItem);
		}

		private void ItemClicked(int position)
		{
			if (((viewPager.Adapter as GalleryAdapter).Medias[position] as GalleryItem).MediaType == MediaType.Video)
				StartVideo(position);
			else
				fullscreen.ToggleFullscreenMode();
		}

		private async Task DeleteCurrentItem(int index)
		{
			var doIt = await ConversationHelper.DeleteMediaMessage(userId, friendId, friend.IsGroup, (viewPager.Adapter as GalleryAdapter).Medias[index] as GalleryItem, true);
			if (doIt)
			{
				chatResult.MessageDeleted = true;
				(viewPager.Adapter as GalleryAdapter).Medias.RemoveAt(index);
				// Removing the last item closes the screen rather than leaving an empty pager.
				if ((viewPager.Adapter as GalleryAdapter).Medias.Count == 0)
				{
					SetActivityResult(false);
					Finish();
				}
				else
				{
					viewPager.Adapter.NotifyDataSetChanged();
					// The same index is selected again, so the pager shows the item that moved
					// into the removed slot.
					viewPager.SetCurrentItem(viewPager.CurrentItem, false);
				}
			}
		}

		private void LifetimeItemHandled(int index, int lifetime, bool expired)
		{
			// Views are touched here, so the work is posted to the main thread. The index refers
			// to the adapter's Medias list.
			Xamarin.Essentials.MainThread.BeginInvokeOnMainThread(async () =>
			{
				// Only the item on screen shows its countdown; other items still tick and can
				// expire.
				if (index == viewPager.CurrentItem)
					SetItemStatus(lifetime);
				if (expired)
					await DeleteCurrentItem(index);
			});
		}

		private void SetItemStatus(int lifetime)
		{
			if (currentItem is { } _currentItem)
			{
				// An item with no lifetime shows no label. Otherwise the value is floored at 1, so
				// 0 or a negative count reads "1s" and never "0s".
				lblLifetime.Text = _currentItem.Lifetime is not 0 ? $"{(lifetime > 0 ? lifetime : 1)}s" : string.Empty;
				// The text turns red at 10 seconds or less, but only if the item will be removed
				// for this user: received items always, own items only when DeleteOwnLifetime is
				// set.
				lblLifetime.SetTextColor(new Color(ContextCompat.GetColor(this, (!_currentItem.IsSender || Globals.DeleteOwnLifetime) && lifetime <= 10 ? Resource.Color.red : Android.Resource.Color.White)));
				imgSpecialState.Visibility = (_currentItem.Lifetime is not 0 || _currentItem.AllowShare) ? ViewStates.Visible : ViewStates.Gone;
				// The timer icon takes priority over the forward icon when both apply.
				if (_currentItem.Lifetime is not 0)
					imgSpecialState.SetImageDrawable(IconHelper.Drawable(this, GoogleMaterial.Icon.GmdTimer, 10, Android.Resource.Color.White, 0));
				else if (_currentItem.AllowShare)
					imgSpecialState.SetImageDrawable(IconHelper.Drawable(this, GoogleMaterial.Icon.GmdForward, 10, Android.Resource.Color.White, 0));
			}
		}

		private void PageScrolled(object sender, ViewPager.PageScrolledEventArgs e)
		{
			// This event fires repeatedly while swiping, and the list can be empty after
			// deletions.
			if ((viewPager.Adapter as GalleryAdapter).Medias.Count > 0)
			{
				currentItem = (viewPager.Adapter as GalleryAdapter).Medias[e.Position] as GalleryItem;
				// Every attached player is stopped so no off-screen video keeps playing.
				for (var i = 0; i < viewPager.ChildCount; i++)
				{
					if (viewPager.GetChildAt(i) is PlayerView)
						(viewPager.GetChildAt(i) as PlayerView).StopPlayer();
				}
				if (currentItem.MediaType == MediaType.Audio && fullscreen.IsFullscreen)
					fullscreen.ToggleFullscreenMode();

				// Position is zero-based. For Position 2 of 7 items, the arguments are 3 and 7.
				lblProgress.Text = string.Format(GlobalResources.ImageCount, e.Position + 1, (viewPager.Adapter as GalleryAdapter).Medias.Count);
				// In groups, an empty sender name marks the user's own message.
				if (friend.IsGroup)
					lblInfo.Text = (string.IsNullOrWhiteSpace(currentItem.Name) ? GlobalResources.You : currentItem.Name) + ", " + ConversationHelper.GetLocalTimestamp(currentItem.TimeTicks, true, 0);
				else
					lblInfo.Text = (currentItem.IsSender ? GlobalResources.You : friend.Name) + ", " + ConversationHelper.GetLocalTimestamp(currentItem.TimeTicks, true, 0);
				SetItemStatus(currentItem.Lifetime);
			}
		}

		protected override void OnCreate(Bundle savedInstanceState)
		{
			SetTheme(Resource.Style.AppTheme_NoActionBar);
			base.OnCreate(savedInstanceState, Resource.Layout.gallery_layout, 0, string.Empty, true, false, false);

			Window.ClearFlags(WindowManagerFlags.TranslucentNavigation);
			Window.AddFlags(WindowManagerFlags.DrawsSystemBarBackgrounds);
			Window.SetNavigationBarColor(new Color(ContextCompat.GetColor(this, Android.Resource.Color.Black)));
			lifetime = new LifetimeHandler(false);
			lifetime.OnItemHandled += LifetimeItemHandled;

			var toolbar = SetToolBar(true, false, false);
			fullscreen = new FullscreenHelper(this, toolbar);

			lblInfo = FindViewById<TextView>(Resource.Id.lblInfo);
			lblProgress = FindViewById<TextView>(Resource.Id.lblProgress);
			lblProgress.Text = string.Format(GlobalResources.ImageCount, 0, 0);
			lblInfo.Text = "-";
			lblLifetime = FindViewById<TextView>(Resource.Id.lblLifetime);
			imgSpecialState = FindViewById<ImageView>(Resource.Id.imgSpecialState);
		}

		protected override void OnStart()
		{
			base.OnStart();
			// OnStart runs again when the screen becomes visible, so the medias are reloaded each
			// time.
			lifetime.Start();
			LoadMedias();
		}

		private bool isFirst = true;

		private async void LoadMedias()
		{
			GalleryItem selectedItem = null;
			// The intent extras apply only to the first load; later loads pass a null selection.
			if (isFirst)
			{
				fromList = Intent.GetBooleanExtra(ActivityConsts.FROMLIST, false);
				var strSelectedItem = Intent.GetStringExtra(ActivityConsts.SELECTEDFILE);
				if (!string.IsNullOrWhiteSpace(strSelectedItem))
					selectedItem = JsonHelper.ConvertToObject<GalleryItem>(strSelectedItem);
			}

			viewPager = FindViewById<ViewPagerFixed>(Resource.Id.viewpager);
			viewPager.PageScrolled += PageScrolled;

			// The previous listener is disabled before it is replaced, so only one stays active.
			orientationListner?.Disable();
			orientationListner = new OrientationListner(this, viewPager);
			if (orientationListner.CanDetectOrientation())
				orientationListner.Enable();

			var galleryMediasResult = await ConversationHelper.GetMediaMessages(userId, friendId, friend.IsGroup, selectedItem, false, true, true);
			var medias = galleryMediasResult.Item1;
			var position = galleryMediasResult.Item2;
			// On a reload, the user stays on their current page instead of the helper's position.
			if (!isFirst)
				position = viewPager.CurrentItem;
			viewPager.Adapter = new GalleryAdapter(this);
			(viewPager.Adapter as GalleryAdapter).ItemClick += ItemClicked;
			(viewPager.Adapter as GalleryAdapter).Medias = medias.Cast<ILifetimeItem>().ToList();
			viewPager.Adapter.NotifyDataSetChanged();
			lifetime.HandleMessagesLifetime((viewPager.Adapter as GalleryAdapter).Medias);
			viewPager.SetCurrentItem(position, false);

			if (isFirst)
			{
				isFirst = false;
				// A video opened directly starts playing, but only on the first load.
				if (selectedItem != null && ((viewPager.Adapter as GalleryAdapter).Medias[position] as GalleryItem).MediaType == MediaType.Video)
					StartVideo(position);
			}
		}

		protected override void OnPause()
		{
			base.OnPause();
			lifetime.Stop();
			if (viewPager != null)
			{
				// Pages are tagged VIEWNAME plus their index, so only the current page's player is
				// stopped.
				var view = viewPager.FindViewWithTag($"{GalleryAdapter.VIEWNAME}{viewPager.CurrentItem}");
				if (view is { } && view is PlayerView)
					(view as PlayerView).StopPlayer();
			}
		}

		protected override void OnDestroy()
		{
			orientationListner?.Disable();

			if (viewPager != null)
			{
				for (var i = 0; i < viewPager.ChildCount; i++)
				{
					if (viewPager.GetChildAt(i) is PlayerView)
					{
						var playerView = viewPager.GetChildAt(i) as PlayerView;
						playerView.DisposePlayer();
					}
					else
					{
						// Each child is either a PhotoView or a layout that contains one.
						var photoView = viewPager.GetChildAt(i) is PhotoView ? viewPager.GetChildAt(i) as PhotoView : viewPager.GetChildAt(i).FindViewById<PhotoView>(Resource.Id.imageView);
						ifUIHelper.CleanUpImageView(photoView, true);
					}
				}
				viewPager.RemoveAllViews();
			}
			base.OnDestroy();
		}

		public override bool OnCreateOptionsMenu(IMenu menu)
		{
			IconHelper.PrepareGalleryMenu(this, menu);
			return base.OnCreateOptionsMenu(menu);
		}

		public override bool OnOptionsItemSelected(IMenuItem item)
		{
			switch (item.ItemId)
			{
				case Resource.Id.action_forward:
					// Forwarding is offered only for items with no lifetime that allow sharing.
					// Otherwise the tap is still consumed.
					if (currentItem is { } _currentItem && _currentItem.Lifetime == 0 && _currentItem.AllowShare)
					{
						new SelectFunctions().StartSelect(this, friendId, new HashSet<ForwardItem>(new[]
						{
							new ForwardItem
							{
								Message = JsonHelper.ConvertToJson(_currentItem.Media, false, false),
								Type = MediaHelper.MediaToMessageType(_currentItem.MediaType),
								TimeTicks = _currentItem.TimeTicks
							}
						}));
					}
					return true;

				case Resource.Id.action_delete:
					var dialog = new MessagesHelper();
					dialog.OnYes += async () =>
					{
						// Deletes whatever page is current when the user confirms, not when the
						// dialog opened.
						await DeleteCurrentItem(viewPager.CurrentItem);
					};
					dialog.AskDeleteMessages(1);
					return true;

				case Resource.Id.action_open_list:
					// When opened from the list, closing goes back to it. Otherwise the caller is
					// asked to open the list.
					chatResult.OpenMediaList = !fromList;
					SetActivityResult(false);
					Finish();
					return true;

				default:
					return base.OnOptionsItemSelected(item);
			}
		}

		private class OrientationListner : OrientationEventListener
		{
			private readonly ViewPager viewPager;
			private NavigationBarPositions position;

			internal OrientationListner(Activity activity, ViewPager viewPager) : base(activity)
			{
				this.viewPager = viewPager;
			}

			public override void OnOrientationChanged(int orientation)
			{
				// Padding is reapplied only when the navigation bar's side changes. With no
				// soft-button bar, it stays None.
				var currentPosition = (viewPager.Adapter as GalleryAdapter).SoftButtonsBarHeight is 0 ? NavigationBarPositions.None : AndroidHelper.NavigationBarPosition();
				if (position != currentPosition)
				{
					position = currentPosition;
					var view = viewPager.FindViewWithTag($"{GalleryAdapter.VIEWNAME}{viewPager.CurrentItem}");
					if (view is { } && view is PlayerView)
						(viewPager.Adapter as GalleryAdapter).SetPlayerPadding(view as PlayerView, position);
				}
			}
		}
	}
}
