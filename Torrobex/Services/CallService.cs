/*
 * Keeps the app's connection alive in the background as an Android service. It holds a partial
 * wake lock and a high-performance Wi-Fi lock, connects Globals.Client, and registers itself in
 * ServiceHelper so ServiceRunHelper can re-initialize it without a new start. When the app is not
 * set to stay connected, a one-second polling loop ends the service after a quiet timeout.
 * Shutdown from OnDestroy, OnLowMemory or task removal funnels into CleanUpService, which runs
 * once per instance, stops the client, releases the locks and schedules a restart alarm through
 * ServiceRunHelper.StartRestart.
 */
using System;
using System.Threading;
using System.Threading.Tasks;
using Android.App;
using Android.Content;
using Android.Net.Wifi;
using Android.OS;
using Torrobex.Communication;
using Torrobex.Logs;
using Torrobex.Shared;
using Torrobex.UI;
using AndroidApplication = Android.App.Application;

namespace Torrobex.Services
{
    [Service]
    class CallService : ServiceBase, IServiceListner
    {
        private readonly object lockObj = new object();
        private readonly string TAG = "CallService";
        private readonly SemaphoreSlim timerLock = new SemaphoreSlim(1, 1);
        private readonly SemaphoreSlim foregroundLock = new SemaphoreSlim(1, 1);
        internal static readonly string CALLSOURCE = "CALLSOURCE";
        internal static readonly string MUSTCHECKCONNECTEDUSERID = "MUSTCHECKCONNECTEDUSERID";
        /// <summary>
        /// Start of the current idle window; reset by every StartTimer call, even when the loop is
        /// already running.
        /// </summary>
        private DateTime startTime;
        /// <summary>
        /// True when the current foreground state was entered for a call; then only a call-side
        /// StopFromForeground may end it.
        /// </summary>
        private bool foregroundFromCall;
        private LifetimeHandler lifetime;
        private bool timerStarted;
        /// <summary>
        /// Set once by CleanUpService and never cleared; it makes cleanup run once and ends the
        /// timer loop.
        /// </summary>
        private bool serviceDestroyed;
        private WifiManager.WifiLock wifiLock;
        private PowerManager.WakeLock powerLock;
        private BootNetworkRestartReceiver bootHelper;

        private void CreateLocks()
        {
            // Serialized because InitializeService can run from OnStartCommand and from
            // ServiceRunHelper's thread-pool task at the same time; each lock is created and
            // acquired only while its field is null.
            lock (lockObj)
            {
                if (powerLock == null || wifiLock == null)
                {
                    if (Globals.DebugService) LogHelper.Debug(TAG, "CreateLocks.");
                    if (powerLock == null)
                    {
                        var Manager = (PowerManager)GetSystemService(Context.PowerService);
                        powerLock = Manager.NewWakeLock(WakeLockFlags.Partial, GetString(Resource.String.abbrev_garrilin_app) + " Power");
                        if (!powerLock.IsHeld) powerLock.Acquire();
                    }
                    if (wifiLock == null)
                    {
                        var Manager = (WifiManager)GetSystemService(Context.WifiService);
                        wifiLock = Manager.CreateWifiLock(Android.Net.WifiMode.FullHighPerf, GetString(Resource.String.abbrev_garrilin_app) + " Wifi");
                        if (!wifiLock.IsHeld) wifiLock.Acquire();
                    }
                }
            }
        }

        private void ReleaseLocks()
        {
            if (powerLock != null || wifiLock != null)
            {
                if (Globals.DebugService) LogHelper.Debug(TAG, "ReleaseLocks.");
                // A field is nulled only when its lock was held, so the next CreateLocks makes new
                // locks only for those fields.
                if (wifiLock?.IsHeld ?? false)
                {
                    wifiLock.Release();
                    wifiLock = null;
                }
                if (powerLock?.IsHeld ?? false)
                {
                    powerLock.Release();
                    powerLock = null;
                }
            }
        }

        private async void StartTimer()
        {
            // Set before the checks so a repeated InitializeService extends the window of a loop
            // that is already running.
            startTime = DateTime.Now;
            if (!timerStarted && !serviceDestroyed)
            {
                // Double-checked under timerLock; the awaited task is the whole loop, so
                // timerStarted stays true until the loop ends.
                await timerLock.WaitAsync();
                try
                {
                    if (!timerStarted && !serviceDestroyed)
                    {
                        timerStarted = true;
                        await Task.Factory.StartNew(async () =>
                        {
                            bool TimedOut = false;
                            // The loop continues while the app is visible, signaling has started,
                            // RTC has connections, or ConnectionDefinitions.Timeout seconds have
                            // not passed since startTime; TimedOut never resets, so once the
                            // window has passed, the first tick with none of the other conditions
                            // true ends the loop.
                            while (!serviceDestroyed && (Globals.AppVisible || !TimedOut || Globals.Client.SignalingStarted || Globals.Client.Rtc.HasConnections))
                            {
                                await Task.Delay(1000);
                                if ((DateTime.Now - startTime).TotalSeconds >= ConnectionDefinitions.Timeout) TimedOut = true;
                            }
                            if (Globals.DebugService) LogHelper.Debug(TAG ?? "", string.Format("Timed out: {0}", !serviceDestroyed && TimedOut));
                            if (!serviceDestroyed)
                            {
                                // StopSelf leads to OnDestroy, which runs CleanUpService and the
                                // restart scheduling.
                                lifetime.HandleExpiredMessages();
                                StopFromForeground(false);
                                StopSelf();
                            }
                        }, CancellationToken.None, TaskCreationOptions.LongRunning, TaskScheduler.Default).Unwrap();
                    }
                }
                catch (Exception ex)
                {
                    LogHelper.Error(TAG, "StartTimer - " + ex.Message + "\r\n" + ex.StackTrace);
                }
                finally
                {
                    timerLock.Release();
                    // Resets once the inner loop has ended.
                    timerStarted = false;
                }
            }
        }

        private async void StartAppAsForeground()
        {
            // Checked again under foregroundLock so a concurrent call that has already entered
            // foreground is not repeated.
            if (!ServiceRunHelper.IsServiceForground(this))
            {
                await foregroundLock.WaitAsync();
                try
                {
                    if (!ServiceRunHelper.IsServiceForground(this)) Globals.Notify.StartForegroundSync();
                }
                catch (Exception ex)
                {
                    LogHelper.Error(TAG, "StartAppAsForeground - " + ex.Message + "\r\n" + ex.StackTrace);
                }
                finally
                {
                    foregroundLock.Release();
                }
            }
        }

        private void CleanUpService(CleanMode Mode)
        {
            if (Globals.DebugService) LogHelper.Debug(TAG, string.Format("Clean service, mode: {0}, destroyed: {1}.", Mode, serviceDestroyed));
            if (!serviceDestroyed)
            {
                serviceDestroyed = true;
                UnregisterReceiver(bootHelper);
                // The client is left running only when the system destroys the service while the
                // app is running and RTC still has connections.
                if (Mode != CleanMode.Destroy || !Globals.AppRunning || !Globals.Client.Rtc.HasConnections)
                    Globals.Client.StopAll(false);
                lifetime.Stop();
                ReleaseLocks();
                ServiceHelper.CallService = null;
                if (Globals.DebugService) LogHelper.Debug(TAG, "Service Destroyed.");
                bool UserIdExists = AsyncHelper.RunSync(() => Data.FriendsDb.MustConnectFriends());
                // With AlwaysConnected the stored minutes are ignored and Timeout is 0.
                int Timeout = Globals.AlwaysConnected ? 0 : Convert.ToInt32(Data.SettingsDb.GetGlobalStringValue(Data.SettingsDb.SENDLIFEMINUTES, Data.SettingsDb.DEFAULTSENDLIFEMINUTES));
                // Nothing is scheduled without network, or when no friend must be connected,
                // Timeout is 0 and AlwaysConnected is off.
                if (NetworkManager.IsNetworkConnected && (UserIdExists || Timeout > 0 || Globals.AlwaysConnected))
                {
                    int RestartTimeout;
                    // Delay choice, e.g.: AlwaysConnected gives 1000 ms; task removal gives 10 s;
                    // otherwise no pending friends and 5 stored minutes give 300000 ms, and
                    // pending friends give a random 600000 to 899999 ms.
                    if (Globals.AlwaysConnected) RestartTimeout = ServiceRunHelper.DEFAULTTIME;
                    else
                    {
                        RestartTimeout = 10 * 1000;
                        if (Mode != CleanMode.TaskRemoved)
                        {
                            if (!UserIdExists) RestartTimeout = Timeout * 60 * 1000;
                            else
                            {
                                var Rnd = new Random();
                                RestartTimeout = Rnd.Next(600000, 900000);
                            }
                        }
                    }
                    if (Globals.DebugService) LogHelper.Debug(TAG, string.Format("Permanent connection: {0}, mode: {1}, must connect friends: {2}, timeout: {3}, mode: {4}. Restarting service in {5}.", Globals.AlwaysConnected, Mode, UserIdExists, Timeout, Mode, TimeSpan.FromMilliseconds(RestartTimeout)));
                    ServiceRunHelper.StartRestart(this, RestartTimeout);
                }
            }
        }

        public override void OnCreate()
        {
            base.OnCreate();
            // Registered first so StartMainService calls InitializeService on this instance
            // instead of sending a start intent.
            ServiceHelper.CallService = this;
            if (Globals.DebugService) LogHelper.Debug(TAG, "Service Created.");
            lifetime = new LifetimeHandler(false);
            bootHelper = new BootNetworkRestartReceiver();
            // Registered at runtime for screen-on and idle-mode changes, handled by the same
            // receiver type; unregistered in CleanUpService.
            IntentFilter filter = new IntentFilter();
            filter.AddAction(Intent.ActionScreenOn);
            filter.AddAction("android.os.action.DEVICE_IDLE_MODE_CHANGED");
            RegisterReceiver(bootHelper, filter);
        }

        public override void OnDestroy()
        {
            CleanUpService(CleanMode.Destroy);
            base.OnDestroy();
        }

        public override void OnTaskRemoved(Intent rootIntent)
        {
            // A service not in foreground is cleaned up with the 10-second restart; a foreground
            // one is only demoted, and stays as is when AlwaysConnected.
            if (!ServiceRunHelper.IsServiceForground(this)) CleanUpService(CleanMode.TaskRemoved);
            else if (!Globals.AlwaysConnected) StopFromForeground(false);
            base.OnTaskRemoved(rootIntent);
        }

        public override void OnLowMemory()
        {
            CleanUpService(CleanMode.LowMemory);
            base.OnLowMemory();
        }

        public override StartCommandResult OnStartCommand(Intent intent, StartCommandFlags flags, int startId)
        {
            // The intent can be null when the system recreates a sticky service, hence the
            // null-conditional reads.
            string CallSource = intent?.GetStringExtra(CALLSOURCE);
            string MustCheckConnectedUserId = intent?.GetStringExtra(MUSTCHECKCONNECTEDUSERID);
            if (Globals.DebugService) LogHelper.Debug(TAG, "Started. Source: " + CallSource + ".");
            InitializeService(MustCheckConnectedUserId);
            if (!Globals.AppVisible) lifetime.HandleExpiredMessages();
            // Only AlwaysConnected asks the system to recreate the service after it is killed.
            return Globals.AlwaysConnected ? StartCommandResult.Sticky : StartCommandResult.NotSticky;
        }

        public void InitializeService(string MustCheckConnectedUserId)
        {
            // Order: foreground state when the screen is off, then locks, then connect, then the
            // idle timer.
            if (Globals.AlwaysConnected) Globals.Notify.UpdateNotification();
            else
            {
                var Power = (PowerManager)GetSystemService(Context.PowerService);
                if (!Power.IsInteractive) StartAppAsForeground();
            }
            CreateLocks();
            Globals.Client.Connect(MustCheckConnectedUserId);
            if (!Globals.AlwaysConnected) StartTimer();
        }

        public void Stop()
        {
            StopSelf();
        }

        public void StartToForeground(int NotificationId, Notification Notification, bool IsCall)
        {
            foregroundFromCall = IsCall;
            try
            {
                // A failure is logged and swallowed; the ownership flag stays set either way.
                StartForeground(NotificationId, Notification);
            }
            catch (Exception ex)
            {
                LogHelper.Error(TAG, "StartToForeground - " + ex.Message + "\r\n" + ex.StackTrace);
            }
            if (Globals.DebugService) LogHelper.Debug(TAG, "Started as foreground.");
        }

        public void StopFromForeground(bool IsCall)
        {
            // Leaving foreground needs no call ownership unless IsCall is true, AlwaysConnected
            // off, UpDownCount at 0, and the service currently in foreground; e.g. after a call's
            // StartToForeground, StopFromForeground(false) does nothing.
            if ((!foregroundFromCall || IsCall) && !Globals.AlwaysConnected && Globals.Notify.UpDownCount == 0 && ServiceRunHelper.IsServiceForground(this))
            {
                foregroundFromCall = false;
                var Power = (PowerManager)GetSystemService(Context.PowerService);
                // With the screen off the ownership flag is already cleared but the service stays
                // in foreground.
                if (Power.IsInteractive)
                {
                    try
                    {
                        StopForeground(StopForegroundFlags.Remove);
                    }
                    catch { }
                    if (Globals.DebugService) LogHelper.Debug(TAG, "Stopped as foreground.");
                }
            }
        }
    }    
}
