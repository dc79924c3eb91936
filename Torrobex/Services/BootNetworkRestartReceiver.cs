/*
 * Reacts to system broadcasts and to its own restart alarm by starting, stopping or demoting the
 * main CallService. Screen-on and idle-mode changes stop or demote it, while boot, package
 * replacement and the restart alarm lead to a start.
 */
using Android.App;
using Android.Content;
using Android.OS;
using Torrobex.Logs;
using Torrobex.Shared;

namespace Torrobex.Services
{
    [BroadcastReceiver(Exported = false)]
    [IntentFilter(new string[] { RestartCall, Intent.ActionScreenOn, Intent.ActionBootCompleted, Intent.ActionMyPackageReplaced, "android.os.action.DEVICE_IDLE_MODE_CHANGED" })]
    class BootNetworkRestartReceiver : BroadcastReceiver
    {
        private readonly string TAG = "BootNetworkRestartReceiver";
        internal const string RestartCall = "com.garrilin.RestartCall";

        // async void, so the broadcast can finish before the awaited start completes.
        public override async void OnReceive(Context context, Intent intent)
        {
            if (Globals.DebugService) LogHelper.Debug(TAG, "Receive broadcast: " + intent.Action);
            bool StartService = false;
            switch (intent.Action)
            {
                case Intent.ActionScreenOn:
                    if (!Globals.AlwaysConnected) ServiceHelper.StopFromForeground(false);
                    break;

                case RestartCall:
                case Intent.ActionBootCompleted:
                    StartService = true;
                    break;

                case Intent.ActionMyPackageReplaced:
                    Globals.Notify.UpdateBadge();
                    StartService = true;
                    break;

                case "android.os.action.DEVICE_IDLE_MODE_CHANGED":
                    var Power = (PowerManager)context.GetSystemService(Context.PowerService);
                    // Only entering idle stops the service; leaving idle does nothing here.
                    if (Power.IsDeviceIdleMode) ServiceHelper.Stop();
                    break;
            }

            if (StartService)
            {
                // On API 26 and higher, a boot or package-replaced broadcast only schedules the
                // restart alarm one second out; that alarm arrives here as RestartCall and takes
                // the direct path with FromTimer true.
                if ((int)Build.VERSION.SdkInt >= 26 && intent.Action != RestartCall)
                    ServiceRunHelper.StartRestart(context, ServiceRunHelper.DEFAULTTIME);
                else await ServiceRunHelper.StartMainService(context, string.Empty, TAG + " - " + intent.Action, intent.Action == RestartCall).ConfigureAwait(false);
            }
        }
    }
}
