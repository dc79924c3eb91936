using System;
using System.Collections.Concurrent;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using System.Text;
using System.Threading.Tasks;
using Android.App;
using Android.OS;
using Android.Views;
using Android.Widget;
using AndroidX.Core.Content;
using AndroidX.RecyclerView.Widget;
using Torrobex.Communication;
using Torrobex.Data;
using Torrobex.Resources.Strings;
using Torrobex.Shared;
using Com.Lilarcor.Cheeseknife;

namespace Torrobex.UI
{
    // The search for location fragment class
    internal class NearbyFragment : BaseFragment
    {
        /// <summary>
        /// Inflated layout root, kept so the list can be found again once the view state is
        /// restored.
        /// </summary>
        private View view;
        /// <summary>
        /// Count of location requests still awaiting an answer; raised per request, lowered by
        /// SetLocation or by a failed send, and polled by GetLocations.
        /// </summary>
        private int runningTask;

        // The RecyclerView list
        protected RecyclerView list;

        // The home activity
        private HomeActivity activity;

        // The app message class
        private MessageHelper messages;

        // The own location latitude and longitude
        private GeoLocation ownLocation;

        // The RecyclerView adapter
        protected LocationAdapter adapter;

        // The list with locations
        private List<ExtendedLocation> locations;

        // The radar view widget
        [InjectView(Resource.Id.radarView)]
        private readonly RadarView radarView;

        // The NearbyView
        [InjectView(Resource.Id.NearbyView)]
        private readonly LinearLayout NearbyView;

        // The SearchView
        [InjectView(Resource.Id.SearchView)]
        private readonly AndroidX.Core.Widget.NestedScrollView SearchView;

        // The map webview
        [InjectView(Resource.Id.MapView)]
        private readonly NestedScrollWebView MapView;

        // Received locations
        private ConcurrentDictionary<string, GeoLocation> receivedLocations;

        // Encode a value for use inside a quoted JavaScript string literal
        private static string EncodeJsString(string value)
        {
            // Null and empty both give an empty string, so the marker script always receives a
            // quoted literal.
            if (string.IsNullOrEmpty(value)) return string.Empty;

            StringBuilder builder = new StringBuilder(value.Length);
            foreach (char c in value)
            {
                if ((c >= 'a' && c <= 'z') || (c >= 'A' && c <= 'Z') || (c >= '0' && c <= '9') || " .,-_/:%?=&+#@".IndexOf(c) >= 0)
                    builder.Append(c);
                else
                    builder.Append("\\u").Append(((int)c).ToString("x4", CultureInfo.InvariantCulture));
            }

            // The builder starts at the input length; escapes only make the result longer.
            return builder.ToString();
        }

        // Format a location as numeric JavaScript arguments
        private static string FormatJsLatLong(GeoLocation location)
        {
            // Invariant culture keeps the decimal point, so 52.5 never becomes "52,5", which would
            // add an extra JavaScript argument.
            return location.Lat.ToString(CultureInfo.InvariantCulture) + "," + location.Long.ToString(CultureInfo.InvariantCulture);
        }

        // Get the current own location
        private async void GetOwnLocation()
        {
            // Get the current location of this device
            ownLocation = await Communication.NetworkManager.GetCurrentLocation(false);
        }

        // Request the location from a friend
        private async void GetLocation(string friendId, bool refresh)
        {
            // Task running
            runningTask++;

            // A send that faults or does not succeed gets no answer, so its count is taken back
            // here; otherwise the wait loop would run until the timeout.
            await Globals.Client.HandleMessageToSendAsync(Globals.User.Id, friendId, RtcDataType.GetLocation, refresh).ContinueWith(task =>
            {
                // task.Result is read only after IsFaulted is false, because reading it on a
                // faulted task throws.
                if (task.IsFaulted || task.Result.CallResult != CallResult.Success) runningTask--;
            });
        }

        // The default constructor
        public NearbyFragment()
        {

        }

        // Constructor with parameters
        internal NearbyFragment(string name) : base(name)
        {

        }

        // Create the layout
        public override void OnCreate(Bundle savedInstanceState)
        {
            base.OnCreate(savedInstanceState);

            // Without this the refresh item from OnCreateOptionsMenu is never shown.
            HasOptionsMenu = true;
        }

        // Inflate the layout for this fragment
        public override View OnCreateView(LayoutInflater inflater, ViewGroup container, Bundle savedInstanceState)
        {
            view = inflater.Inflate(Resource.Layout.nearby_fragment, container, false);
            // The injected fields stay null until this call, and every later lifecycle method
            // relies on them.
            Cheeseknife.Inject(this, view);
            return view;
        }

        // Called when the view is restored
        public override void OnViewStateRestored(Bundle savedInstanceState)
        {
            base.OnViewStateRestored(savedInstanceState);

            // Get the attached main activity
            activity = Activity as HomeActivity;

            // Initialize the app message handler
            messages = new MessageHelper(activity, false);

            // Configure the map webview
            WebViewHelper.ConfigureWebView(MapView, new MapWebViewClient(activity, null));

            // Get the profile recycler view object
            list = view.FindViewById<RecyclerView>(Resource.Id.list);

            // Use a linear layout manager for the recyclerview
            RecyclerView.LayoutManager layoutManager = new LinearLayoutManager(activity);

            // Specify the adapter
            adapter = new LocationAdapter(activity, this);

            // The adapter starts without locations; GetLocations fills it once answers are in.
            RecyclerHelper.ConfigureRecycler(list, layoutManager, adapter);

            // Set the circles to show
            radarView.ShowCircles = true;

            // Show a message about loading locations
            messages.ShowMessage(ProfilesResources.SearchFriends, MessageColor.Blue);
        }

        // Create the menu
        public override void OnCreateOptionsMenu(IMenu menu, MenuInflater inflater)
        {
            // Clear the menu contents
            menu.Clear();

            // Prepare the menu item for refreshing
            IconHelper.PrepareRefreshMenu(activity, inflater, menu);

            // Call up
            base.OnCreateOptionsMenu(menu, inflater);
        }

        // Handle a selected menu item
        public override bool OnOptionsItemSelected(IMenuItem item)
        {
            switch (item.ItemId)
            {
                case Resource.Id.refresh:
                    // Refresh only works while results are shown, so a search already running is
                    // not started twice.
                    if (NearbyView.Visibility == ViewStates.Visible) GetLocations(true);
                    // The refresh item is always reported as handled, even when it does nothing.
                    return true;
                default:
                    break;
            }

            return base.OnOptionsItemSelected(item);
        }

        // Get a list of nearby friends
        internal async void GetLocations(bool refresh)
        {
            // Prevent from screen locking
            activity.Window.AddFlags(WindowManagerFlags.KeepScreenOn);

            // Show a message about loading locations
            messages.ShowMessage(ProfilesResources.SearchFriends, MessageColor.Blue);

            // Show the search view
            if (NearbyView.Visibility == ViewStates.Visible) {
                // Swapping the result view for the search view shows the radar while new results
                // load.
                NearbyView.Visibility = ViewStates.Gone;
                SearchView.Visibility = ViewStates.Visible;
            }

            // Start the radar animation
            radarView.Start();

            // Check if there is network
            if (!NetworkManager.IsNetworkConnected)
            {
                messages.ShowMessage(ProfilesResources.LocationNotAvailable, MessageColor.Yellow);
            }
            else
            {
                // Counts seconds waited; the loop below stops at 150 even if answers are still
                // missing.
                int TimeOut = 0;
                // Reset before sending so counts left from an earlier search cannot stretch this
                // wait.
                runningTask = 0;

                // Get the own location
                GetOwnLocation();

                // Create a new list object
                if (receivedLocations != null) receivedLocations.Clear(); else receivedLocations = new ConcurrentDictionary<string, GeoLocation>();

                // Get all friends having location permission
                List<DetailedProfile> Friends = await FriendsDb.GetFriends(Globals.User.Id, false, false, true);

                // Send a websocket to those who have location permissions allowed
                foreach (DetailedProfile profile in Friends)
                {
                    // Friends without location permission are never asked, so they add nothing to
                    // runningTask.
                    if (profile.AllowedMeLocation) GetLocation(profile.Id, refresh);
                }

                // Wait for all tasks to be done with a timeout of 150 seconds
                while (runningTask > 0 && TimeOut < 150)
                {
                    // Checks once a second; the polling ends when every request is done or 150 s
                    // have passed, whichever comes first.
                    await Task.Delay(1000);
                    TimeOut++;
                }

                // If there are no locations received, show a message
                if (receivedLocations.Count == 0)
                {
                    // With no answers, the radar keeps running and the search view stays on screen
                    // alongside this message.
                    messages.ShowMessage(ProfilesResources.NothingFound, MessageColor.Yellow);
                }
                else
                {
                    // Stop the radar animation
                    radarView.Stop();

                    // Hide the search view
                    SearchView.Visibility = ViewStates.Gone;

                    // Hide messages
                    messages.HideMessage();

                    // Initialize a search result
                    ShortProfile profile;
                    // Comma-separated list of CreateMarker calls that becomes the array passed to
                    // LoadMapMulti.
                    string markers = string.Empty;

                    // Make the list visible
                    NearbyView.Visibility = ViewStates.Visible;

                    // Create a list object
                    List<ExtendedLocation> list = new List<ExtendedLocation>();

                    // Process the received locations
                    foreach (string FriendId in receivedLocations.Keys)
                    {
                        // Get the friend
                        profile = Friends.Find(f => f.Id == FriendId);
                        // Answers from ids missing from the friends list are skipped, so they get
                        // neither a marker nor a row.
                        if (profile == null) continue;

                        // Add the contact marker info
                        if (!string.IsNullOrWhiteSpace(markers)) markers += ",";
                        // Apostrophes are replaced with %27 before encoding; '%' is in the
                        // pass-through set, so "O'Neil" reaches the script as "O%27Neil".
                        markers += "CreateMarker(" + FormatJsLatLong(receivedLocations[FriendId]) + ",'" + EncodeJsString(profile.Name.Replace("'", "%27")) + "','" + EncodeJsString(profile.Picture) + "')";

                        // Add to the user data list
                        list.Add(new ExtendedLocation()
                        {
                            Id = profile.Id,
                            Name = profile.Name,
                            Status = profile.Status,
                            Picture = profile.Picture,
                            Location = receivedLocations[FriendId],
                            Distance = ownLocation == null ? 0 : Xamarin.Essentials.Location.CalculateDistance(new Xamarin.Essentials.Location() { Latitude=ownLocation.Lat, Longitude=ownLocation.Long}, new Xamarin.Essentials.Location() { Latitude=receivedLocations[FriendId].Lat, Longitude=receivedLocations[FriendId].Long }, 
                                RegionInfo.CurrentRegion.IsMetric ? Xamarin.Essentials.DistanceUnits.Kilometers : Xamarin.Essentials.DistanceUnits.Miles)
                        });
                    }

                    // Fill the map with markers
                    string Content = ResourceLoader.Map.Replace("%RUNSCRIPT%", "LoadMapMulti([" + markers + "]);");
                    // The map is loaded only after every marker has been collected, so it is drawn
                    // once with all of them.
                    WebViewHelper.LoadDatas(MapView, Content, true);

                    // Nearest first. If the own location is not yet known every distance is 0, and
                    // the order is whatever the dictionary gave.
                    locations = list.OrderBy(l => l.Distance).ToList();

                    // The adapter is told whether the distances are real or only the 0
                    // placeholder.
                    adapter.CanSetDistance = ownLocation != null;
                    adapter.Locations = locations;
                    adapter.NotifyDataSetChanged();
                }
            }

            // Allow locking again
            activity.Window.ClearFlags(WindowManagerFlags.KeepScreenOn);
        }

        // Set the received location
        internal void SetLocation(string friendId, GeoLocation location, bool allowed)
        {
            // Denied or empty answers are left out of the results, but they still count as
            // finished.
            if (location != null && allowed) receivedLocations.TryAdd(friendId, location);
            // Runs for every answer, so GetLocations stops waiting once all friends have replied.
            runningTask--;
        }

        // Stop the radar
        internal void StopRadar()
        {
            radarView.Stop();
        }

        // Handle a click event
        internal void OnClick(View v, int position)
        {
            // position indexes the sorted locations list, which is the same order the adapter
            // shows.
            MapView.EvaluateJavascript("GotoMarker(" + FormatJsLatLong(locations[position].Location) + ");", null);
        }
    }
}
