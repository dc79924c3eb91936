/*
 * Holds app-wide static state: the signed-in user and their friends, runtime flags, fixed media
 * and debug constants, and settings read on demand. Most values use a nullable, empty or zero
 * backing field to mark "not loaded yet". On first read they are filled from SettingsDb,
 * AndroidHelper, PlatformHelper or device info, and later reads return the cached value. Setters
 * on the setting flags change only the in-memory copy. Setting User drops the cached friend list,
 * so Friends should be read only after User is assigned.
 */
using System.Collections.Concurrent;
using System.Collections.Generic;
using AndroidX.Core.App;
using Android.Content;
using Android.Gms.Common;
using Android.Media;
using Android.OS;
using Torrobex.Auth;
using Torrobex.Common;
using Torrobex.Communication;
using Torrobex.Data;
using Torrobex.Services;
using Xamarin.Essentials;
using DeviceInfo = Xamarin.Essentials.DeviceInfo;

namespace Torrobex.Shared
{
    internal static class Globals
    {
        internal static bool IsFakeDB = false;
        internal static bool AppVisible = false;
        internal static bool AppRunning = false;

        private static UserInfo user;
        internal static UserInfo User
        {
            get
            {
                return user;
            }

            set
            {
                user = value;
                // Clearing the list makes the next Friends read query FriendsDb for the new user,
                // instead of returning the previous user's friends.
                friends = null;
            }
        }

        private static List<DetailedProfile> friends = null;
        internal static List<DetailedProfile> Friends
        {
            get
            {
                // Loaded once per user. user.Id is dereferenced here, so reading Friends while
                // User is null throws a NullReferenceException.
                if (friends == null)
                    friends = FriendsDb.GetFriendsSync(user.Id, false, false, true);

                return friends;
            }
        }

        private static int? maxTextureSize = null;
        internal static int MaxTextureSize
        {
            get
            {
                if (maxTextureSize == null)
                    maxTextureSize = AndroidHelper.MaxTextureSize();

                return maxTextureSize.GetValueOrDefault();
            }
        }

        private static string deviceId = string.Empty;
        internal static string DeviceId
        {
            get
            {
                // Because of the whitespace test, an empty result from GetDeviceId is not kept,
                // and the lookup runs again on the next read.
                if (string.IsNullOrWhiteSpace(deviceId))
                    deviceId = AndroidHelper.GetDeviceId();

                return deviceId;
            }
        }

        private static bool? googlePlayServicesAvailable = null;
        internal static bool GooglePlayServicesAvailable
        {
            get
            {
                if (googlePlayServicesAvailable == null)
                {
                    // Any exception during the check is cached as false, so a failing check is not
                    // retried on later reads.
                    try
                    {
                        googlePlayServicesAvailable = GoogleApiAvailabilityLight.Instance.IsGooglePlayServicesAvailable(Android.App.Application.Context) == ConnectionResult.Success;
                    }
                    catch { googlePlayServicesAvailable = false; }
                }

                return googlePlayServicesAvailable.GetValueOrDefault(false);
            }
        }

        private static bool? canShowAds = null;
        internal static bool CanShowAds
        {
            get
            {
                // The setter below only replaces this cached value; nothing in this class writes
                // it back to SettingsDb.
                if (canShowAds == null)
                    canShowAds = SettingsDb.GetGlobalBoolValue(SettingsDb.CANSHOWADS, false);

                return canShowAds.GetValueOrDefault(false);
            }

            set
            {
                canShowAds = value;
            }
        }

        private static bool? deleteOwnLifetime = null;
        internal static bool DeleteOwnLifetime
        {
            get
            {
                if (deleteOwnLifetime == null)
                    deleteOwnLifetime = SettingsDb.GetGlobalBoolValue(SettingsDb.DELETEOWNLIFETIME, false);

                return deleteOwnLifetime.GetValueOrDefault(false);
            }

            set
            {
                deleteOwnLifetime = value;
            }
        }

        private static string appFolder;
        internal static string AppFolder
        {
            get
            {
                // PlatformHelper recomputes AppFolder from the Android context on every call, so
                // the first non-blank result is kept here.
                if (string.IsNullOrWhiteSpace(appFolder))
                    appFolder = PlatformHelper.AppFolder;

                return appFolder;
            }
        }

        internal static MessageIds MessageIds = new MessageIds();
        private static bool? alwaysConnected = null;
        internal static bool AlwaysConnected
        {
            get
            {
                if (alwaysConnected == null)
                    alwaysConnected = SettingsDb.GetGlobalBoolValue(SettingsDb.KEEPALIVEENABLED, !GooglePlayServicesAvailable);

                return alwaysConnected.GetValueOrDefault(false);
            }
            set
            {
                alwaysConnected = value;
            }
        }
        /// <summary>
        /// A concurrent dictionary, so it can be read and updated from several threads without
        /// outside locking.
        /// </summary>
        internal static ConcurrentDictionary<string, ShortProfile> UsersOnline = new ConcurrentDictionary<string, ShortProfile>();
        /// <summary>
        /// For a user named Sam with provider Mail this yields "Sam (Mail)"; with no user it is an
        /// empty string.
        /// </summary>
        internal static string Username => User == null ? string.Empty : $"{User.Name} ({User.Provider})";

        internal static CommClient Client => CommClient.Instance;

        internal static INotificationListner Notify => NotificationHelper.Instance;

        internal static readonly int Fps = 30;
        /// <summary>
        /// Custom TimeSpan format with an escaped colon, so 75 seconds formats as "01:15".
        /// </summary>
        internal static readonly string Timeformat = "mm\\:ss";
        internal static readonly int VideoResolutionWidth = 1280;
        internal static readonly int VideoResolutionHeight = 720;
        internal static readonly string PrivacyUrl = "https://chatapp.example/privacy-policy";
        internal static readonly string AuthSuccessUrl = "https://www.chatapp.example/success";

        internal static readonly bool IsDebugVersion = false;
        internal static readonly bool DebugAuth = false;
        internal static readonly bool DebugService = false;
        internal static readonly bool DebugMessage = false;
        internal static readonly bool IgnoreSecurity = false;
        internal static readonly bool DeveloperServer = false;
        internal static readonly bool DebugConnections = false;

        private static int bigSize = 0;
        internal static int BigSize
        {
            get
            {
                // Zero marks the value as not computed yet. Tablets get 300 and other idioms get
                // 150; SmallSize below follows the same rule with 224 and 112.
                if (bigSize == 0)
                    bigSize = DeviceInfo.Idiom == DeviceIdiom.Tablet ? 300 : 150;

                return bigSize;
            }
        }

        private static int smallSize = 0;
        internal static int SmallSize
        {
            get
            {
                if (smallSize == 0)
                    smallSize = DeviceInfo.Idiom == DeviceIdiom.Tablet ? 224 : 112;

                return smallSize;
            }
        }

        /// <summary>
        /// The developer server uses plain http on a LAN address, while normal builds use https on
        /// the public host. TORROBEX_SIGNAL_URL, when set (e.g. http://127.0.0.1:5050/AppHub), overrides both.
        /// </summary>
        internal static string SignalUrl => System.Environment.GetEnvironmentVariable("TORROBEX_SIGNAL_URL") is { Length: > 0 } signalUrl ? signalUrl
            : "http" + (Globals.DeveloperServer ? string.Empty : "s") + "://" + (Globals.DeveloperServer ? "192.168.1.2" : "www.chatapp.example") + "/AppHub";
    }
}
