using System;
using Android.Gms.Extensions;
using Torrobex.Data;
using Xamarin.Google.Android.Play.Core.AppUpdate;
using Xamarin.Google.Android.Play.Core.Install.Model;

namespace Torrobex.UI
{
    /// <summary>
    /// Looks for a newer app version in the store after an activity is created, or when asked from
    /// the help page. An available update runs as the store's immediate update flow, whose result
    /// comes back to BaseActivity as ActivityResults.Update.
    /// </summary>
    internal class UpdateManager
    {
        private readonly BaseActivity activity;
        private readonly bool manual;

        internal UpdateManager(BaseActivity activity, bool manual)
        {
            this.activity = activity;
            this.manual = manual;
        }

        /// <summary>
        /// An automatic check asks the store once a day (LASTUPDATECHECK) and stays silent when
        /// there is nothing new; one started by hand always asks and reports "no update".
        /// </summary>
        internal async void CheckForUpdates()
        {
            if (activity == null)
                return;

            long now = DateTime.UtcNow.Ticks;
            if (!manual && now - await SettingsDb.GetGlobalLongValueAsync(SettingsDb.LASTUPDATECHECK) < TimeSpan.TicksPerDay)
                return;
            await SettingsDb.SetGlobalLongValueAsync(SettingsDb.LASTUPDATECHECK, now);

            var store = AppUpdateManagerFactory.Create(activity);
            var info = await store.AppUpdateInfo.AsAsync<AppUpdateInfo>();
            if (info.UpdateAvailability() == UpdateAvailability.UpdateAvailable && info.IsUpdateTypeAllowed(AppUpdateType.Immediate))
                store.StartUpdateFlowForResult(info, AppUpdateType.Immediate, activity, (int)ActivityResults.Update);
            else if (manual)
                new MessagesHelper().ShowNoUpdateAvailable();
        }
    }
}
