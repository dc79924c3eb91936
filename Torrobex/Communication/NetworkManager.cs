/*
 * Tracks the device's network connection as a ConnectState, reacts when it changes, and reads the
 * current location. Init subscribes to Xamarin.Essentials connectivity events and seeds the cached
 * state. Each event compares the new state with the cached one. When they differ, signaling is
 * stopped if it had started and the main service is started again. GetConnectState prefers Wi-Fi
 * over cellular, uses ConnectivityManager to tell roaming from mobile data, and treats anything
 * else as Disconnected. GetCurrentLocation may start a location service before reading a position
 * and stops it afterwards, using a semaphore so starts and stops do not overlap.
 */
using System;
using System.Linq;
using System.Threading;
using System.Threading.Tasks;
using System.Collections.Generic;
using Android.App;
using Android.OS;
using Android.Net;
using Xamarin.Essentials;
using Torrobex.Logs;
using Torrobex.Common;
using Torrobex.Data;
using Torrobex.Json;
using Torrobex.Resources;
using Torrobex.Services;
using Torrobex.Shared;

namespace Torrobex.Communication
{
    internal class NetworkManager
    {
        static readonly string TAG = "NetworkManager";
        /// <summary>
        /// Holds the last state set by Init or an event. It is None until Init runs.
        /// </summary>
        static ConnectState currentState = ConnectState.None;
        /// <summary>
        /// Single-permit semaphore that serialises starting and stopping the location service
        /// across concurrent GetCurrentLocation calls.
        /// </summary>
        static readonly SemaphoreSlim locationLock = new SemaphoreSlim(1, 1);


        private async static void ConnectivityChanged(object sender, ConnectivityChangedEventArgs e)
        {
            // Uses the profiles carried by the event rather than querying Connectivity again.
            ConnectState state = GetConnectState(e.ConnectionProfiles);

            if (Globals.DebugService)
            {
                LogHelper.Debug(TAG, $"Network states - Old state: {currentState}, new state: {state}");
            }

            // Only a change of category acts. Wi-Fi to Wi-Fi after a reconnect does nothing, while
            // Wi-Fi to MobileData stops signaling and restarts the main service.
            bool stateChanged = state != currentState;
            currentState = state;

            if (stateChanged)
            {
                if (Globals.Client.SignalingStarted)
                {
                    Globals.Client.StopAll(false);
                }

                // Runs on every state change, whether or not signaling had been started.
                await ServiceRunHelper.StartMainService(Application.Context, string.Empty, TAG, false).ConfigureAwait(false);
            }
        }

        internal static void Init()
        {
            Connectivity.ConnectivityChanged += ConnectivityChanged;
            // Seeds the cache from the current profiles, so the first event compares against a
            // real state rather than None.
            currentState = GetConnectState(null);
        }


        /// <summary>
        /// Recomputes from Connectivity on every read and never returns the cached currentState.
        /// </summary>
        internal static ConnectState ConnectState => GetConnectState(null);

        /// <summary>
        /// A null argument reads Connectivity.ConnectionProfiles, otherwise the given profiles are
        /// used. Without internet access the result stays Disconnected whatever the profiles say.
        /// If both Wi-Fi and Cellular are listed, the result is Wifi.
        /// </summary>
        internal static ConnectState GetConnectState(IEnumerable<ConnectionProfile> connectionProfiles)
        {
            ConnectState state = ConnectState.Disconnected;

            if(Connectivity.NetworkAccess == NetworkAccess.Internet)
            {
                List<ConnectionProfile> Profiles = new List<ConnectionProfile>();
                Profiles.AddRange(connectionProfiles ?? Connectivity.ConnectionProfiles);

                if (Profiles.Contains(ConnectionProfile.WiFi))
                {
                    state = ConnectState.Wifi;
                }
                else if (Profiles.Contains(ConnectionProfile.Cellular))
                {
                    using ConnectivityManager connectivityManager = (ConnectivityManager)Application.Context.GetSystemService(Android.Content.Context.ConnectivityService);
                    using NetworkInfo activeConnection = connectivityManager.ActiveNetworkInfo;
                    // Reached only for cellular without Wi-Fi, and the active network's roaming
                    // flag picks between Roaming and MobileData.
                    state = activeConnection.IsRoaming ? ConnectState.Roaming : ConnectState.MobileData;
                }
            }

            if (Globals.DebugConnections)
            {
                LogHelper.Debug(TAG, $"GetConnectState - Connection state: {state}");
            }

            return state;
        }

        /// <summary>
        /// Checks internet access only, unlike ConnectState, which also needs a Wi-Fi or cellular
        /// profile to report connected.
        /// </summary>
        internal static bool IsNetworkConnected
        {
            get
            {
                return Connectivity.NetworkAccess == NetworkAccess.Internet;
            }
        }


        /// <summary>
        /// When refresh is true, the last known location is skipped and a new fix is requested.
        /// When it is false, a new fix is requested only if no last known location exists. Returns
        /// null without location permission, when no location is found, or when an exception is
        /// caught.
        /// </summary>
        internal static async Task<GeoLocation> GetCurrentLocation(bool refresh)
        {
            GeoLocation result = null;

            try
            {
                if (PermissionsRequests.HasLocationPermission(Application.Context))
                {
                    // In the background on API level 26 or later, the location service is started
                    // before the read, together with Globals.Notify.StartLocationService.
                    if(!Globals.AppVisible && (int)Build.VERSION.SdkInt >= 26)
                    {
                        await locationLock.WaitAsync();

                        try
                        {
                            ServiceRunHelper.StartLocationService();
                            Globals.Notify.StartLocationService();
                        }
                        catch (Exception e)
                        {
                            LogHelper.Error(TAG, "GetCurrentLocation1 - " + e.Message);
                        }
                        finally
                        {
                            locationLock.Release();
                        }
                    }

                    try
                    {
                        // Example with refresh false: a stored last known location is returned
                        // directly and GetLocationAsync is never called.
                        Location location = (refresh ? null : await Geolocation.GetLastKnownLocationAsync().ConfigureAwait(false)) ?? 
                                                                await Geolocation.GetLocationAsync().ConfigureAwait(false);
                        if (location != null)
                        {
                            result = new GeoLocation()
                            {
                                Lat = location.Latitude,
                                Long = location.Longitude,
                            };
                        }
                    }
                    catch (Exception e)
                    {
                        // Read failures are logged only in debug mode, and execution continues to
                        // the service stop below.
                        if (Globals.DebugService)
                        {
                            LogHelper.Error(TAG, "GetCurrentLocation2 - " + e.Message);
                        }
                    }

                    // Stops any running location service after the read, whether or not this call
                    // started it.
                    if(ServiceHelper.LocationService != null)
                    {
                        await locationLock.WaitAsync();

                        try
                        {
                            ServiceHelper.LocationService.Stop();
                        }
                        catch (Exception e)
                        {
                            LogHelper.Error(TAG, "GetCurrentLocation3 - " + e.Message);
                        }
                        finally
                        {
                            locationLock.Release();
                        }
                    }
                }
            }
            catch (FeatureNotSupportedException fnsEx)
            {
                LogHelper.Debug(TAG, "GetCurrentLocation - Not supported - " + fnsEx.Message);
            }
            catch (FeatureNotEnabledException fneEx)
            {
                LogHelper.Debug(TAG, "GetCurrentLocation - Not enabled - " + fneEx.Message);
            }
            catch (PermissionException pEx)
            {
                LogHelper.Debug(TAG, "GetCurrentLocation - Permissions - " + pEx.Message);
            }
            catch (Exception ex)
            {
                LogHelper.Error(TAG, "GetCurrentLocation - " + ex.Message);
            }

            return result;
        }
    }
}
