/*
 * Shows where a friend is. A radar animation and a search panel are shown while waiting, and a web
 * map replaces them once a location arrives. GetLocation checks the network and whether the friend
 * has allowed the user to see their location, then sends a GetLocation request through the shared
 * client. The answer comes back later through SetLocation, which checks that the coordinates are
 * plain numeric text and writes them, with the friend's name and picture, into the map page's
 * startup script. Views are bound in OnCreateView, while activity and messages are set in
 * OnViewStateRestored, so the other methods depend on both having run. ConnectionChanged retries
 * the request while the search panel is still showing.
 */
using Android.OS;
using Android.Views;
using AndroidX.Core.Widget;
using Torrobex.Communication;
using Torrobex.Data;
using Torrobex.Resources.Strings;
using Torrobex.Shared;
using Com.Lilarcor.Cheeseknife;
using Xamarin.Essentials;




namespace Torrobex.UI
{
    internal class LocationFragment : BaseFragment
    {
        #region Variables
        
        private View view;

        /// <summary>
        /// Remembers the refresh flag of the last request so that ConnectionChanged can repeat it
        /// the same way.
        /// </summary>
        private bool refreshMode;

        /// <summary>
        /// Built once from the friend's name and shown again at the start of every search.
        /// </summary>
        private string searchLocation;
        
        private CommActivity activity;

        private MessageHelper messages;

        /// <summary>
        /// The three views below are filled by Cheeseknife.Inject in OnCreateView and are null
        /// before it runs.
        /// </summary>
        [InjectView(Resource.Id.radarView)]
        private readonly RadarView radarView;
        
        [InjectView(Resource.Id.search)]
        private readonly NestedScrollView SearchView;

        [InjectView(Resource.Id.location)]
        private readonly NestedScrollWebView MapView;
        
        #endregion

        #region Constructors

        public LocationFragment() { }
        internal LocationFragment(string name) : base(name) { }

        #endregion

        #region Fragment

        public override void OnCreate(Bundle savedInstanceState)
        {
            base.OnCreate(savedInstanceState);
            
            #pragma warning disable CS0618

            HasOptionsMenu = true;

            #pragma warning restore CS0618
        }

        public override View OnCreateView(LayoutInflater inflater, ViewGroup container, Bundle savedInstanceState)
        {
            view = inflater.Inflate(Resource.Layout.fragment_location, container, false);

            Cheeseknife.Inject(this, view);
            
            return view;
        }

        public override void OnViewStateRestored(Bundle savedInstanceState)
        {
            base.OnViewStateRestored(savedInstanceState);

            activity = Activity as CommActivity;
            // The activity must be a CommActivity, because its Friend supplies the name and id
            // used throughout.
            messages = new MessageHelper(activity, false);
            
            WebViewHelper.ConfigureWebView(MapView, new MapWebViewClient(activity));

            searchLocation = string.Format(ProfilesResources.SearchLocation, activity.Friend.Name);
            
            radarView.ShowCircles = true;
            
            messages.ShowMessage(searchLocation, MessageColor.Blue);
        }
        
        public override void OnCreateOptionsMenu(IMenu menu, MenuInflater inflater)
        {
            // Clears whatever items were already in the menu so that only the refresh menu is
            // shown.
            menu.Clear();

            IconHelper.PrepareRefreshMenu(activity, inflater, menu);

            base.OnCreateOptionsMenu(menu, inflater);
        }
        
        public override bool OnOptionsItemSelected(IMenuItem item)
        {
            switch (item.ItemId)
            {
                case Resource.Id.refresh:
                    // A refresh is honoured only once the map is showing; during a search the item
                    // is consumed but does nothing.
                    if (MapView.Visibility == ViewStates.Visible)
                    {
                        GetLocation(true);
                    }
                    return true;
            }

            return base.OnOptionsItemSelected(item);
        }

        #endregion

        #region Additional methods
        
        private void HandleMessage(bool notAlled, bool desktop)
        {
            // The not-allowed case takes precedence over the desktop case, so notAlled and desktop
            // both true still gives the not-allowed text; with both false the generic
            // not-available text is used.
            var message = notAlled ? string.Format(ProfilesResources.LocationNotAllowed, activity.Friend.Name) :
                          desktop  ? string.Format(ProfilesResources.LocationDesktop, activity.Friend.Name)    :
                                     ProfilesResources.LocationNotAvailable;

            messages.ShowMessage(message, MessageColor.Red);
        }

        /// <summary>
        /// Accepts only digits, signs, dot, comma, e, E and space, because the text goes into the
        /// map script unquoted; for example, "40.4, -3.7" passes, while "40.4);x" or an empty
        /// string fails.
        /// </summary>
        private static bool IsCoordinateText(string value)
        {
            if (string.IsNullOrWhiteSpace(value))
            {
                return false;
            }

            foreach (var c in value)
            {
                if (!char.IsDigit(c) && "+-.,eE ".IndexOf(c) < 0)
                {
                    return false;
                }
            }

            return true;
        }

        private static string ToScriptString(string value)
        {
            var builder = new System.Text.StringBuilder();

            foreach (var c in value ?? string.Empty)
            {
                if (char.IsLetterOrDigit(c) || " .,:/_-?=%#@+~".IndexOf(c) >= 0)
                {
                    builder.Append(c);
                }
                else
                {
                    builder.Append("\\u").Append(((int)c).ToString("x4"));
                }
            }

            return builder.ToString();
        }

        #endregion

        #region Public methods

        /// <summary>
        /// The screen is kept on only until the request has been sent, not until the answer arrives
        /// in SetLocation.
        /// </summary>
        internal async void GetLocation(bool refresh)
        {
            refreshMode = refresh;

            activity.Window.AddFlags(WindowManagerFlags.KeepScreenOn);

            messages.ShowMessage(searchLocation, MessageColor.Blue);
            
            // A refresh hides the map and shows the search panel again.
            if (MapView.Visibility == ViewStates.Visible)
            {
                MapView.Visibility = ViewStates.Gone;
                SearchView.Visibility = ViewStates.Visible;
            }

            radarView.Start();

            if (!NetworkManager.IsNetworkConnected)
            {
                HandleMessage(false, false);
            }
            else
            {
                // The send is skipped when the friend has not allowed this user to see their
                // location.
                var AllowedMeLocation = await FriendsDb.AllowedMeLocation(new PeerUsers
                {
                    UserId = Globals.User.Id,
                    FriendId = activity.Friend.Id
                });

                if (!AllowedMeLocation)
                {
                    HandleMessage(true, false);
                }
                else
                {
                    var sendResult = await Globals.Client.HandleMessageToSendAsync(Globals.User.Id, activity.Friend.Id, RtcDataType.GetLocation, refresh);

                    // A failed send shows the generic not-available message.
                    if (sendResult.CallResult != CallResult.Success)
                    {
                        MainThread.BeginInvokeOnMainThread(() => 
                        {
                            HandleMessage(false, false); 
                        });
                    }
                }
            }

            activity.Window.ClearFlags(WindowManagerFlags.KeepScreenOn);
        }

        internal void SetLocation(GeoLocation location, bool allowed, bool desktop)
        {
            // A missing location or a refusal shows a message: refusal gives the not-allowed text,
            // otherwise the desktop or generic one.
            if (location == null || !allowed)
            {
                HandleMessage(!allowed, desktop);
            }
            else
            {
                var latLong = $"{location.LatLong}";

                if (!IsCoordinateText(latLong))
                {
                    HandleMessage(false, desktop);
                }
                else if (MapView.Visibility == ViewStates.Gone)
                {
                    radarView.Stop();
                    SearchView.Visibility = ViewStates.Gone;
                    messages.HideMessage();
                    MapView.Visibility = ViewStates.Visible;

                    // Replaces %RUNSCRIPT% with a LoadMap call. For example, coordinates "40.4,
                    // -3.7" and the name O'Neil give LoadMap(40.4, -3.7, 'O%27Neil', '<picture>').
                    // The apostrophe becomes %27 before escaping, and % passes through unchanged.
                    var data = ResourceLoader.Map.Replace("%RUNSCRIPT%", "LoadMap(" + latLong + ", '" + ToScriptString(activity.Friend.Name?.Replace("'", "%27")) + "', '" + ToScriptString(activity.Friend.Picture) + "');");

                    WebViewHelper.LoadDatas(MapView, data, true);
                }
            }
        }

        internal void StopRadar()
        {
            radarView.Stop();
        }

        internal void ConnectionChanged()
        {
            MainThread.BeginInvokeOnMainThread(() =>
            {
                // Por que no quiero que me aparezca ni me desaparezca cuando esté navegando al mapa
                if (SearchView.Visibility == ViewStates.Visible && Globals.Client.IsConnected(Globals.User.Id, activity.Friend.Id) == null)
                {
                    // Repeats the last request with the same refresh flag.
                    GetLocation(refreshMode);
                }
            });
        }
        #endregion
    }
}
