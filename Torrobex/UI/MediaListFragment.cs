/*
 * One page of the media pager: a grid of GalleryItems of a single MediaType, with optional
 * lifetime countdowns. The values given to the constructor are kept in fields and saved to the
 * Bundle, so a fragment the system recreates through the parameterless constructor gets them back
 * in OnCreate. The view, adapter and grid are built in OnViewStateRestored. After that, the host
 * activity pushes lists through Update and starts or stops the lifetime handler. When the count is
 * zero, an empty-state message is shown with an icon matching the type. Touches go to the
 * activity's item touch listener, which calls back into TouchAction.
 */
using Android.OS;
using Android.Views;
using AndroidX.Fragment.App;
using AndroidX.RecyclerView.Widget;
using Torrobex.Communication;
using Torrobex.Json;
using Torrobex.Resources.Strings;
using Torrobex.Shared;
using Com.Elretia.Typeface;
using System;
using System.Collections.Generic;
using System.Linq;
using Xamarin.Essentials;

namespace Torrobex.UI
{
	internal class MediaListFragment : BaseFragment
    {
		/// <summary>
		/// Bundle keys for the state written in OnSaveInstanceState.
		/// </summary>
		private readonly string MEDIATYPE = "MEDIATYPE";
		private readonly string MEDIACOUNT = "MEDIACOUNT";
		private readonly string USELIFETIME = "USELIFETIME";
		private readonly string CANOPENGALLERY = "CANOPENGALLERY";

		public MediaListFragment() { }

		internal MediaListFragment(bool CanOpenGallery, MediaType MediaType, int MediaCount, string Name, bool UseLifetime) : base(Name)
		{
			mediaType = MediaType;
			mediaCount = MediaCount;
			useLifetime = UseLifetime;
			canOpenGallery = CanOpenGallery;
		}

		/// <summary>
		/// Both stay null until OnViewStateRestored assigns them. Update checks Adapter for null,
		/// but StartLifetime and TouchAction use it directly.
		/// </summary>
		internal RecyclerView List { get; private set; }
        internal MediaListAdapter Adapter { get; private set; }

        private View? listView;
		private MultiSelectActivity? activity;

        private int mediaCount;
        private bool useLifetime;
        private bool canOpenGallery;
        private MediaType mediaType;
        private LifetimeHandler? lifetime;

		/// <summary>
		/// A null list is ignored and keeps the previous count. The count is stored even before the
		/// adapter exists, so the CheckMediaCount call in OnViewStateRestored uses it.
		/// </summary>
		internal void Update(List<GalleryItem>? NewItems)
		{
			if (NewItems != null)
			{
				mediaCount = NewItems!.Count;

				if (Adapter != null)
				{
					Adapter.Update(NewItems.ToList<ILifetimeItem>());
					// The lifetime handler is given the refreshed item set.
					lifetime?.HandleMessagesLifetime(Adapter.Items);
				}

				CheckMediaCount();
			}
		}

		internal void StartLifetime()
		{
			if (lifetime != null)
			{
				lifetime.Start();
				lifetime.HandleMessagesLifetime(Adapter.Items);
			}
		}

		internal void StopLifetime() => lifetime?.Stop();

		internal void TouchAction(int Position)
		{
			if (Position != -1)
			{
				// Only a GalleryItem is handed on, and only when the host activity implements
				// IMediaHandle, wrapped as a one-item list.
				if (Adapter.Items[Position] is GalleryItem item && activity is IMediaHandle mediaHandle)
					mediaHandle.HandleSelectedMedias(new List<GalleryItem> { item });
			}
		}

        private void CheckMediaCount()
        {
			// Does nothing before OnCreateView sets listView. Only the zero case is handled here.
			if (mediaCount == 0 && listView != null)
            {
				var listHelper = new ListHelper();

				var str = GlobalResources.MediasNotFound;

				switch (mediaType)
				{
					case MediaType.File: listHelper.SetNoMedia(listView, string.Format(str, GlobalResources.Files), FontAwesomeRegular.Icon.FarCopy); break;
					case MediaType.Image: listHelper.SetNoMedia(listView, string.Format(str, GlobalResources.Pictures), GoogleMaterial.Icon.GmdPhotoLibrary); break;
					case MediaType.Audio: listHelper.SetNoMedia(listView, string.Format(str, GlobalResources.Audios), GoogleMaterial.Icon.GmdLibraryMusic); break;
					case MediaType.Video: listHelper.SetNoMedia(listView, string.Format(str, GlobalResources.Videos), GoogleMaterial.Icon.GmdVideoLibrary); break;
				}
			}
		}

		private void LifetimeItemHandled(int Index, int Lifetime, bool Expired)
		{
			// Queued to the main thread because it touches the adapter. The JSON payload makes
			// this a partial change that carries only the new lifetime value.
			MainThread.BeginInvokeOnMainThread(() =>
			{
				var info = new LifetimeInfo() { Lifetime = Lifetime, Mode = ItemRefreshMode.Lifetime };
				Adapter.NotifyItemChanged(Index, JsonHelper.ConvertToJson(info, false));
			});
		}

		private void InitLifetime()
		{
			// Without useLifetime, lifetime stays null and every lifetime call on it is skipped.
			if (useLifetime)
			{
				lifetime = new LifetimeHandler(false);
				lifetime.OnItemHandled += new LifetimeHandler.ItemHandledEvent(LifetimeItemHandled);
			}
		}

		public override void OnCreate(Bundle savedInstanceState)
        {
            base.OnCreate(savedInstanceState);

            if (savedInstanceState != null)
            {
                mediaCount = savedInstanceState.GetInt(MEDIACOUNT);
                mediaType = (MediaType)savedInstanceState.GetInt(MEDIATYPE);
                useLifetime = savedInstanceState.GetBoolean(USELIFETIME, false);
                canOpenGallery = savedInstanceState.GetBoolean(CANOPENGALLERY, false);
            }

			// Runs after the Bundle is read, so a recreated fragment uses the restored
			// useLifetime.
			InitLifetime();
        }

        public override View OnCreateView(LayoutInflater inflater, ViewGroup container, Bundle savedInstanceState)
        {
            listView = inflater.Inflate(Resource.Layout.mediaFragment, container, false)!;
            return listView;
        }

        public override void OnViewStateRestored(Bundle savedInstanceState)
        {
            base.OnViewStateRestored(savedInstanceState);

			activity = Activity as MultiSelectActivity;

			CheckMediaCount();

			// The grid has 6 columns in landscape and 4 in portrait. The same number goes to the
			// adapter for its span lookup.
			var displaySpan = Resources!.Configuration!.Orientation == Android.Content.Res.Orientation.Landscape ? 6 : 4;
			Adapter = new MediaListAdapter(activity!, displaySpan);

			List = listView.FindViewById<RecyclerView>(Resource.Id.rcvMedias)!;
			RecyclerView.LayoutManager layoutManager = new GridLayoutManager(activity, displaySpan);
			(layoutManager as GridLayoutManager).SetSpanSizeLookup(Adapter.SpanSizeLookup);

			RecyclerHelper.ConfigureRecycler(List, layoutManager, Adapter, null, false, false);
			// The host activity receives the touches, and its gesture handlers drive taps and
			// selection.
			List.AddOnItemTouchListener(activity!);
		}

        public override void OnSaveInstanceState(Bundle outState)
        {
            base.OnSaveInstanceState(outState);

            outState.PutInt(MEDIACOUNT, mediaCount);
            outState.PutBoolean(USELIFETIME, useLifetime);
            outState.PutBoolean(CANOPENGALLERY, canOpenGallery);
            // The enum is stored as an int and cast back in OnCreate.
            outState.PutInt(MEDIATYPE, Convert.ToInt32(mediaType));
        }
    }
}
