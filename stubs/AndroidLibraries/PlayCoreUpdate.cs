// Stand-in for Play Core's in-app updates (Xamarin.Google.Android.Play.Core.AppUpdate): there is no store here, so it
// answers "no update available" unless a test's own call offers a version.
using Android.Content;

namespace Xamarin.Google.Android.Play.Core.AppUpdate
{
    public interface IAppUpdateManager : global::Android.Runtime.IJavaObject
    {
        global::Android.Gms.Tasks.Task AppUpdateInfo { get; }
        bool StartUpdateFlowForResult(AppUpdateInfo appUpdateInfo, int appUpdateType, global::Android.App.Activity activity, int requestCode);
    }

    public static class AppUpdateManagerFactory
    {
        // The version code the store offers; 0, no update, unless a test sets one.
        public static int AvailableVersionCode { get; set; }

        public static IAppUpdateManager Create(Context context) => new Manager();

        sealed class Manager : Java.Lang.Object, IAppUpdateManager
        {
            public global::Android.Gms.Tasks.Task AppUpdateInfo => new global::Android.Gms.Tasks.Task(new AppUpdateInfo(AvailableVersionCode));

            // No store screen to show: the flow starts only for an available update.
            public bool StartUpdateFlowForResult(AppUpdateInfo appUpdateInfo, int appUpdateType, global::Android.App.Activity activity, int requestCode)
                => appUpdateInfo.IsUpdateTypeAllowed(appUpdateType);
        }
    }

    public class AppUpdateInfo : Java.Lang.Object
    {
        readonly int availableVersionCode;
        internal AppUpdateInfo(int availableVersionCode) { this.availableVersionCode = availableVersionCode; }
        public int UpdateAvailability() => availableVersionCode > 0 ? Install.Model.UpdateAvailability.UpdateAvailable : Install.Model.UpdateAvailability.UpdateNotAvailable;
        public bool IsUpdateTypeAllowed(int appUpdateType) => availableVersionCode > 0;
    }
}

namespace Xamarin.Google.Android.Play.Core.Install.Model
{
    public static class AppUpdateType
    {
        public const int Immediate = 1;
    }

    public static class UpdateAvailability
    {
        public const int UpdateNotAvailable = 1;
        public const int UpdateAvailable = 2;
    }
}
