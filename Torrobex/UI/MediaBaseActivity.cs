/*
 * Base activity for tabbed media browsing. Pictures, videos, audio and files each sit in a
 * MediaListFragment inside a ViewPager. On the first OnStart it gets the lists from GetMediaLists,
 * which subclasses override, then creates or re-adopts the fragments, pushes the lists to them and
 * starts their lifetime handlers; OnPause stops the handlers. A single tap opens an item through
 * the visible fragment, or toggles its selection while action mode is active, and a long press
 * starts action mode. The selection count is summed over all fragments, and ending action mode
 * clears every fragment's selection.
 */
using Android.Content;
using Android.OS;
using Android.Views;
using AndroidX.Fragment.App;
using AndroidX.RecyclerView.Widget;
using AndroidX.ViewPager.Widget;
using Google.Android.Material.Tabs;
using Torrobex.Common;
using Torrobex.Resources.Strings;
using Torrobex.Shared;
using System;
using System.Collections.Generic;
using System.Threading.Tasks;
using AndroidX.AppCompat.View;
using System.Linq;
using Xamarin.Essentials;

namespace Torrobex.UI
{
	internal class MediaBaseActivity : GalleryBaseActivity
	{
		/// <summary>
		/// When false, the audio and file tabs are never created, even if all lists are empty.
		/// </summary>
		protected bool canShowFile = true;
		protected bool canShowAudio = true;
		/// <summary>
		/// Passed to each fragment as it is created.
		/// </summary>
		protected bool canOpenGallery = true;
		// Set by MediaSelectActivity, which shows the device's own media.
		protected bool needDiskAccess;

		protected MediaLists? medias;
		protected ViewPager? viewPager;
		/// <summary>
		/// Passed to each fragment to turn on its lifetime handler.
		/// </summary>
		protected bool useLifetime;

		protected MediaListFragment? fileFragment;
		protected MediaListFragment? audioFragment;
		protected MediaListFragment? videoFragment;
		protected MediaListFragment? pictureFragment;
		protected MediaListFragment? currentFragment;

        /// <summary>
        /// Set on the first OnStart, so RefreshList runs once per activity instance and not on
        /// every return to the foreground.
        /// </summary>
        private bool isFirst;

		private async void RefreshList()
		{
			medias = await GetMediaLists();
			// Setup is requested before UpdateFragments, so the fragments it creates or re-adopts
			// exist when the queued Update calls run.
			MainThread.BeginInvokeOnMainThread(SetupViewpager);

			UpdateFragments();
		}

		private void UpdateFragments()
		{
			// The updates touch adapters and views, so they are queued to the main thread. The
			// lifetime start calls below run directly.
			MainThread.BeginInvokeOnMainThread(() =>
			{
				fileFragment?.Update(medias!.Files);
				audioFragment?.Update(medias!.Audios);
				videoFragment?.Update(medias!.Videos);
				pictureFragment?.Update(medias!.Pictures);
			});

			fileFragment?.StartLifetime();
			audioFragment?.StartLifetime();
			videoFragment?.StartLifetime();
			pictureFragment?.StartLifetime();
		}

		private void SetupViewpager()
        {
			// When all four lists are empty, each allowed tab is still created, so each one shows
			// its empty-state message.
			var forceOne = medias!.Pictures.Count == 0 && medias!.Videos.Count == 0 && medias!.Audios.Count == 0 && medias!.Files.Count == 0;

			// An empty fragment manager means a fresh start. Otherwise the system has restored
			// fragments after recreation, and they are re-adopted by Name instead of being created
			// again.
			if (SupportFragmentManager.Fragments == null || SupportFragmentManager.Fragments.Count == 0)
            {
				if (medias!.Pictures.Count > 0 | forceOne)
                    pictureFragment = new MediaListFragment(canOpenGallery, MediaType.Image, medias.Pictures.Count, "PICTURES", useLifetime);
				if (medias!.Videos.Count > 0 | forceOne)
                    videoFragment = new MediaListFragment(canOpenGallery, MediaType.Video, medias.Videos.Count, "VIDEOS", useLifetime);
				// The `|` operator binds tighter than `&&`, so this reads as canShowAudio &&
				// (count > 0 | forceOne). Disabled audio never gets a tab.
				if (canShowAudio && medias!.Audios.Count > 0 | forceOne)
                    audioFragment = new MediaListFragment(canOpenGallery, MediaType.Audio, medias.Audios.Count, "AUDIOS", useLifetime);
				if (canShowFile && medias!.Files.Count > 0 | forceOne)
                    fileFragment = new MediaListFragment(canOpenGallery, MediaType.File, medias.Files.Count, "FILES", useLifetime);
            }
			else
            {
				foreach (var fragment in SupportFragmentManager.Fragments)
					if (fragment != null)
					{
						var item = fragment as MediaListFragment;

						switch (item!.Name)
						{
							case "PICTURES": pictureFragment = item; break;
							case "VIDEOS": videoFragment = item; break;
							case "AUDIOS": audioFragment = item; break;
							case "FILES": fileFragment = item; break;
						}
					}
			}

			var adapter = new MediaAdapter(SupportFragmentManager, fileFragment, audioFragment, videoFragment, pictureFragment);

			viewPager = FindViewById<ViewPager>(Resource.Id.vwpMedias);
			// At least 2, and otherwise the page count, so with 4 tabs every page stays alive.
			viewPager!.OffscreenPageLimit = Math.Max(2, adapter.Count);
			viewPager.Adapter = adapter;

			var tabLayout = FindViewById<TabLayout>(Resource.Id.tblMedias);
			ConfigureTabs(viewPager, tabLayout);
        }

		/// <summary>
		/// Toggles the item at actionPosition in the Adapter chosen by HandleActionMode, then sums
		/// the selections of all fragments. A total of zero finishes action mode, which runs
		/// OnDestroyActionMode.
		/// </summary>
		protected override void ToggleSelection()
		{
			if (actionPosition != -1)
			{
				var selCount = 0;
				Adapter.ToggleSelection(actionPosition);

				if (pictureFragment != null) selCount += pictureFragment.Adapter.SelectedCount;
                if (videoFragment != null) selCount += videoFragment.Adapter.SelectedCount;
                if (audioFragment != null) selCount += audioFragment.Adapter.SelectedCount;
                if (fileFragment != null) selCount += fileFragment.Adapter.SelectedCount;

                if (selCount != 0)
					ActionMode!.Title = string.Format(GlobalResources.SelectedItems, selCount);
				else
					ActionMode?.Finish();
			}
		}

		protected bool HandleActionMode()
		{
			bool handled = false;

			// Takes the fragment for the visible page and hands its List and Adapter to the base
			// members the gesture code uses. A missing or empty page returns false, so the gesture
			// is ignored.
			currentFragment = (MediaListFragment)(viewPager!.Adapter as FragmentPagerAdapter)!.GetItem(viewPager.CurrentItem);

			if (currentFragment != null && currentFragment.Adapter.ItemCount > 0)
			{
				handled = true;

				List = currentFragment.List;
				Adapter = currentFragment.Adapter;
			}

			return handled;
		}

		protected virtual Task<MediaLists>? GetMediaLists() => null;

		/// <summary>
		/// Collects the selections in the fixed order pictures, videos, audios, files. Returns an
		/// empty list when nothing is selected.
		/// </summary>
		protected List<GalleryItem> GetSelectedMediasFromFragments()
        {
			var selected = new List<GalleryItem>();

            if ((pictureFragment != null && pictureFragment.Adapter.SelectedCount > 0) || (videoFragment != null && videoFragment.Adapter.SelectedCount > 0) || 
				(audioFragment != null && audioFragment.Adapter.SelectedCount > 0) || (fileFragment != null && fileFragment.Adapter.SelectedCount > 0))
            {
                if (pictureFragment != null && pictureFragment.Adapter.SelectedCount > 0) selected.AddRange(pictureFragment.Adapter.SelectedItems!);
                if (videoFragment != null && videoFragment.Adapter.SelectedCount > 0) selected.AddRange(videoFragment.Adapter.SelectedItems!);
                if (audioFragment != null && audioFragment.Adapter.SelectedCount > 0) selected.AddRange(audioFragment.Adapter.SelectedItems!);
                if (fileFragment != null && fileFragment.Adapter.SelectedCount > 0) selected.AddRange(fileFragment.Adapter.SelectedItems!);
            }

			return selected;
        }

		/// <summary>
		/// Reloads the lists without rebuilding the pager, so only tabs created by the first setup
		/// receive the new data.
		/// </summary>
		protected async void RefreshFragments()
        {
            medias = await GetMediaLists()!;
			UpdateFragments();
        }

        protected override void OnCreate(Bundle savedInstanceState)
        {
			base.OnCreate(savedInstanceState, Resource.Layout.mediaActivity, 0, string.Empty, true, true, true);
            SetToolBar(true, false, true);

			ConfigureTouch();
        }

        protected override void OnStart()
        {
            base.OnStart();

            if (!isFirst)
            {
                isFirst = true;
				 // RefreshList is async void, so OnStart returns before the lists arrive.
				 RefreshList();
            }
        }

        protected override void OnPause()
        {
            base.OnPause();

            fileFragment?.StopLifetime();
            audioFragment?.StopLifetime();
            videoFragment?.StopLifetime();
            pictureFragment?.StopLifetime();
        }

		public override void OnDestroyActionMode(AndroidX.AppCompat.View.ActionMode mode)
        {
            // Cleared first, so a later long press can start a new action mode.
            ActionMode = null;

            MainThread.BeginInvokeOnMainThread(() =>
            {
                pictureFragment?.Adapter.ClearSelection(true);
                videoFragment?.Adapter.ClearSelection(true);
                audioFragment?.Adapter.ClearSelection(true);
                fileFragment?.Adapter.ClearSelection(true);
            });

			Themes.SetStatusNavBarColor(this, true);
        }

        public override void OnLongPress(MotionEvent? e)
		{
			if (HandleActionMode() && ActionMode == null)
			{
				// The activity is its own action mode callback, so ending the mode comes back to
				// OnDestroyActionMode.
				ActionMode = base.StartSupportActionMode(this);

				var view = List!.FindChildViewUnder(e!.GetX(), e.GetY());
				// -1 means the touch was not on an adapter item; ToggleSelection and TouchAction
				// both ignore it.
				actionPosition = List.GetChildAdapterPosition(view);

				ToggleSelection();
			}
		}

		public override bool OnSingleTapUp(MotionEvent? e)
		{
			if (HandleActionMode())
			{
				var view = List!.FindChildViewUnder(e!.GetX(), e.GetY());
				actionPosition = List.GetChildAdapterPosition(view);

				if (ActionMode == null)
				{
					currentFragment!.TouchAction(actionPosition);
				}
				else
				{
					ToggleSelection();
				}
			}

			// The tap is always reported as consumed, whether or not it hit an item.
			return true;
		}
    }
}
