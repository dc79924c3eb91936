// Stand-in for Firebase messaging and installations and the Play services base (Android.Gms): Play services are reported available.
using System.Collections.Generic;
using System.Linq;
using Android.App;
using Android.Content;

namespace Firebase.Messaging
{
    public class FirebaseMessagingService : Android.App.Service
    {
        public virtual void OnNewToken(string token) { }
        public virtual void OnMessageReceived(RemoteMessage message) { }

        // Firebase hands each push to the service as a MESSAGING_EVENT intent whose extras are the message's data.
        public override StartCommandResult OnStartCommand(Intent intent, StartCommandFlags flags, int startId)
        {
            if (intent?.Action == "com.google.firebase.MESSAGING_EVENT")
                OnMessageReceived(new RemoteMessage(intent.Extras.KeySet().ToDictionary(k => k, k => intent.Extras.GetString(k))));
            return StartCommandResult.NotSticky;
        }
    }

    public sealed class RemoteMessage : Java.Lang.Object
    {
        public RemoteMessage(IDictionary<string, string> data) { Data = data; }
        public IDictionary<string, string> Data { get; }
    }
}

namespace Firebase.Installations
{
    public sealed class InstallationTokenResult : Java.Lang.Object
    {
        public string Token { get; set; }
    }

    public sealed class FirebaseInstallations : Java.Lang.Object
    {
        public static FirebaseInstallations Instance { get; } = new FirebaseInstallations();
        // This installation's token, made once, as Play services issue one to each installation.
        public string Token { get; set; } = System.Guid.NewGuid().ToString("N");
        public Android.Gms.Tasks.Task GetToken(bool forceRefresh) => new Android.Gms.Tasks.Task(new InstallationTokenResult { Token = Token });
    }
}

namespace Android.Gms.Tasks
{
    // A finished Play services task holding its result.
    public class Task : Java.Lang.Object
    {
        public Task(Java.Lang.Object result) { Result = result; }
        public Java.Lang.Object Result { get; }
    }
}

namespace Android.Gms.Extensions
{
    public static class TasksExtensions
    {
        public static System.Threading.Tasks.Task<T> AsAsync<T>(this Android.Gms.Tasks.Task task) where T : Java.Lang.Object
            => System.Threading.Tasks.Task.FromResult((T)task.Result);
    }
}

namespace Android.Gms.Common
{
    public static class ConnectionResult
    {
        public const int Success = 0;
    }

    public class GoogleApiAvailabilityLight : Java.Lang.Object
    {
        public static GoogleApiAvailabilityLight Instance { get; } = new GoogleApiAvailabilityLight();
        public virtual int IsGooglePlayServicesAvailable(Context context) => ConnectionResult.Success;
    }
}
