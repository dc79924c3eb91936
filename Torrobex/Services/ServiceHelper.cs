/*
 * Static registry of the running CallService and LocationService instances, which the services set
 * in OnCreate and clear during cleanup or destroy; each forwarding call does nothing while the
 * matching instance is not registered.
 */
using Android.App;

namespace Torrobex.Services
{
    static class ServiceHelper
    {
        internal static IServiceListner CallService;
        internal static LocationService LocationService;

        internal static void Stop()
        {
            CallService?.Stop();
        }

        internal static void StopFromForeground(bool IsCall)
        {
            CallService?.StopFromForeground(IsCall);
        }

        internal static void StartToForeground(int NotificationId, Notification Notification, bool IsCall)
        {
            CallService?.StartToForeground(NotificationId, Notification, IsCall);
        }
        internal static void StartLocationToForeground(int NotificationId, Notification Notification)
        {
            LocationService?.StartToForeground(NotificationId, Notification);
        }
    }
}
