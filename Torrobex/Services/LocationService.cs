/*
 * Runs as a location-type foreground service whose job is to carry a notification. It registers
 * itself in ServiceHelper on creation and clears that reference on destroy, so
 * ServiceRunHelper.StartLocationService starts a new one only while none is registered.
 */
using System;
using Android.App;
using Android.Content;
using Torrobex.Logs;
using Torrobex.Shared;
using Android.Content.PM;

namespace Torrobex.Services
{
    [Service(ForegroundServiceType = ForegroundService.TypeLocation)]
    class LocationService : ServiceBase
    {
        private readonly string TAG = "LocationService";
        public override void OnCreate()
        {
            base.OnCreate();
            ServiceHelper.LocationService = this;
            if (Globals.DebugService) LogHelper.Debug(TAG, "Service Created.");
        }

        internal void StartToForeground(int NotificationId, Notification Notification)
        {
            try
            {
                // Failures are logged and swallowed, and the debug line below is still written.
                StartForeground(NotificationId, Notification);
            }
            catch (Exception ex)
            {
                LogHelper.Error(TAG, "StartToForeground - " + ex.Message + "\r\n" + ex.StackTrace);
            }
            if (Globals.DebugService) LogHelper.Debug(TAG, "Started as foreground.");
        }

        internal void Stop()
        {
            // Removes the notification before stopping; OnDestroy then clears the registration.
            StopForeground(StopForegroundFlags.Remove);
            StopSelf();
        }

        public override void OnDestroy()
        {
            ServiceHelper.LocationService = null;
            base.OnDestroy();
            if (Globals.DebugService) LogHelper.Debug(TAG, "Service Destroyed.");
        }
    }
}
