/*
 * Starts and restarts the main CallService. StartMainService prefers re-initializing a registered
 * instance and falls back to a start intent; if that also fails, it connects the client directly
 * and schedules a restart. StartRestart sets an exact wake-up alarm that delivers RestartCall to
 * BootNetworkRestartReceiver, which calls StartMainService again with FromTimer set.
 */
using System.Threading.Tasks;
using Android.App;
using Android.Content;
using Android.OS;
using Torrobex.Logs;
using Torrobex.Shared;

namespace Torrobex.Services
{
    static class ServiceRunHelper
    {
        private static readonly object CallLock = new object();
        /// <summary>
        /// Delay in milliseconds, one second.
        /// </summary>
        internal static readonly int DEFAULTTIME = 1 * 1000;

        internal static bool IsServiceForground(Context Context)
        {
            bool IsForground = false;
            // Only CallService is looked for; the passed Context is used just to reach
            // ActivityManager.
            var ServiceClass = Java.Lang.Class.FromType(typeof(CallService)).Name;
            var Manager = (ActivityManager)Context.GetSystemService(Context.ActivityService);
            var Service = Manager.GetRunningServices(int.MaxValue);
            foreach (var Serv in Service)
            {
                // A match needs the service both started and in foreground.
                if (Serv.Service.ClassName == ServiceClass && Serv.Started && Serv.Foreground) IsForground = true;
            }
            return IsForground;
        }

        internal static void StartRestart(Context Context, int Delay)
        {
            var Manager = (AlarmManager)Context.GetSystemService(Context.AlarmService);
            var RestartIntent = new Intent(BootNetworkRestartReceiver.RestartCall);
            // On API 26 and higher the intent names the receiver class explicitly.
            if ((int)Build.VERSION.SdkInt >= 26) RestartIntent.SetClass(Context, typeof(BootNetworkRestartReceiver));
            // Same request code and intent on each call, so a new alarm replaces any pending
            // restart alarm instead of adding one; Immutable is set from API 31.
            var Restart = PendingIntent.GetBroadcast(Context, 0, RestartIntent, (int)Build.VERSION.SdkInt >= 31 ? PendingIntentFlags.Immutable : 0);
            // Absolute wall-clock time in milliseconds, e.g. now plus 1000 for DEFAULTTIME.
            long SecondsToRestart = Java.Lang.JavaSystem.CurrentTimeMillis() + Delay;
            Manager.SetExactAndAllowWhileIdle(AlarmType.RtcWakeup, SecondsToRestart, Restart);
        }

        internal static Task StartMainService(Context Context, string MustCheckConnectedUserId, string CallSource, bool FromTimer)
        {
            if (Globals.DebugService) LogHelper.Debug("StartMainService", string.Format("UserId: {0}, CallSource: {1}, From timer: {2}", MustCheckConnectedUserId, CallSource, FromTimer));
            return Task.Run(() =>
            {
                // CallLock serializes concurrent start requests so only one of them initializes or
                // starts at a time.
                lock (CallLock)
                {
                    bool Start = false, CallInitialize = false;
                    if (ServiceHelper.CallService != null)
                    {
                        try
                        {
                            ServiceHelper.CallService.InitializeService(MustCheckConnectedUserId);
                        }
                        catch (System.Exception ex)
                        {
                            Start = true;
                            if (Globals.DebugService) LogHelper.Error("InitializeService", CallSource + " - " + ex.Message);
                        }
                        // CallInitialize is true only when a registered instance initialized
                        // without throwing.
                        CallInitialize = !Start;
                    }
                    if (!CallInitialize)
                    {
                        var StartIntent = new Intent(Context, typeof(CallService));
                        StartIntent.PutExtra(CallService.CALLSOURCE, CallSource);
                        // Reset so that Start reports only a StartService failure.
                        Start = false;
                        try
                        {
                            Context.StartService(StartIntent);
                        }
                        catch (System.Exception ex)
                        {
                            Start = true;
                            if (Globals.DebugService) LogHelper.Error("StartService", CallSource + " - " + ex.Message);
                            // A request from the restart alarm schedules no further alarm; e.g. a
                            // boot start that fails retries in 1000 ms as RestartCall, and a
                            // failure there schedules nothing more.
                            if (!FromTimer) StartRestart(Context, DEFAULTTIME);
                        }
                        // Without a running service the client is still connected directly.
                        if (Start && Globals.Client != null) Globals.Client.Connect(MustCheckConnectedUserId);
                    }
                }
            });
        }

        internal static void StartLocationService()
        {
            // Skipped while an instance is registered; failures are logged only in debug mode.
            if (ServiceHelper.LocationService == null)
            {
                try
                {
                    var StartIntent = new Intent(Android.App.Application.Context, typeof(LocationService));
                    Android.App.Application.Context.StartService(StartIntent);
                }
                catch (System.Exception ex)
                {
                    if (Globals.DebugService) LogHelper.Error("StartLocationService", ex.Message);
                }
            }
        }
    }
}
