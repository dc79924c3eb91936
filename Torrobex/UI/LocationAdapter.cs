/*
 * Binds a list of ExtendedLocation entries to RecyclerView rows, each showing a name, a profile
 * picture, a distance line and a map icon. OnCreateViewHolder inflates the LocationItem layout
 * into a LocationViewHolder, and OnBindViewHolder fills it from Locations at the given position,
 * using the current region to choose metres, kilometres or miles. Taps on a row's map icon go
 * through LocationClicks to the NearbyFragment given to the constructor, together with that row's
 * position.
 */
using System.Collections.Generic;
using System.Globalization;
using Android.App;
using Android.Runtime;
using Android.Views;
using Android.Widget;
using AndroidX.RecyclerView.Widget;
using AndroidX.Core.Content;
using Torrobex.Common;
using Torrobex.Resources.Strings;
using Torrobex.Shared;
using Com.Elretia.Typeface;

namespace Torrobex.UI
{
    /// <summary>
    /// Nearby friends list with distance text and a map button per row.
    /// </summary>
    internal class LocationAdapter : RecyclerView.Adapter
    {
        private readonly Activity activity;
        /// <summary>
        /// Despite its name, this holds the NearbyFragment that receives map icon taps.
        /// </summary>
        private readonly NearbyFragment adapter;
        private readonly ImageFileUIHelper ifUIHelper;

        internal LocationAdapter(Activity Activity, NearbyFragment Adapter)
        {
            adapter = Adapter;
            activity = Activity;
            ifUIHelper = new ImageFileUIHelper(activity);
        }

        /// <summary>
        /// The row count follows Locations directly, so replacing or changing that list changes
        /// what the adapter reports.
        /// </summary>
        public override int ItemCount => Locations.Count;

        internal bool CanSetDistance { get; set; }

        /// <summary>
        /// Empty until GetLocations fills it.
        /// </summary>
        internal List<ExtendedLocation> Locations { get; set; } = new List<ExtendedLocation>();

        public override RecyclerView.ViewHolder OnCreateViewHolder(ViewGroup parent, int viewType)
        {
            View view = LayoutInflater.From(parent.Context).Inflate(Resource.Layout.LocationItem, parent, false);

            LocationViewHolder vh = new LocationViewHolder(view);
            return vh;
        }

        public override void OnBindViewHolder(RecyclerView.ViewHolder holder, int position)
        {
            // The cast gives null for any other holder type; it works because OnCreateViewHolder
            // only creates LocationViewHolder instances.
            LocationViewHolder vh = holder as LocationViewHolder;

            vh.MapIcon.SetImageDrawable(IconHelper.Drawable(activity, GoogleMaterial.Icon.GmdLocationSearching, 24));

            vh.Name.Text = Locations[position].Name;

            // Region decides units: metric shows metres under 1 km, otherwise km; non-metric
            // always shows miles.
            bool metric = RegionInfo.CurrentRegion.IsMetric;

            ifUIHelper.SetProfileImage(vh.ProfilePicture, Locations[position].Picture, UserImageType.User);

            // The last row hides its divider so that no line is drawn below the final entry.
            vh.Divider.Visibility = position == (Locations.Count - 1) ? ViewStates.Gone : ViewStates.Visible;
            vh.Divider.SetBackgroundColor(new Android.Graphics.Color(ContextCompat.GetColor(activity, ThemeHelper.DividerColor)));
            // Example metric: 0.4 gives "400 m", 3.25 gives "3.3 km"; below 0.05 the suffix is
            // "next to you". With CanSetDistance off the text is empty.
            vh.Distance.Text = (CanSetDistance ? (Locations[position].Distance < 1 && metric ? (Locations[position].Distance * 1000).ToString("N0") : Locations[position].Distance.ToString("N1")) + " " + (Locations[position].Distance < 1 && metric ? "m" : metric ? "km" : "miles") + " " + (Locations[position].Distance < 0.05 ? ProfilesResources.NextToYou : ProfilesResources.Away) : string.Empty);

            // A new listener is made on every bind, so a recycled view always reports the position
            // it was most recently bound to.
            LocationClicks clicks = new LocationClicks(adapter, position);
            vh.MapIcon.SetOnClickListener(clicks);
        }

        private class LocationClicks : BaseClass, View.IOnClickListener
        {
            private readonly int position;
            private readonly NearbyFragment adapter;

            internal LocationClicks(NearbyFragment Adapter, int Position)
            {
                adapter = Adapter;
                position = Position;
            }

            public void OnClick(View v)
            {
                // Passes the tapped view and the captured position to the fragment, which decides
                // what the tap does.
                adapter.OnClick(v, position);
            }
        }
    }
}
