// Stand-in for Xamarin.Essentials' Android API (the served package's netstandard build has none of it):
// plain values that the host or a test sets; the pickers and the camera start the system's screens through the host.
using System;
using System.Collections.Generic;
using System.Linq;
using System.Threading.Tasks;
using Android.App;
using Android.Content;
using Android.Provider;

namespace Xamarin.Essentials
{
    public class FeatureNotSupportedException : NotSupportedException { }
    public class FeatureNotEnabledException : InvalidOperationException { }
    public class PermissionException : UnauthorizedAccessException { }

    public static class Platform
    {
        public static Android.App.Application Application { get; private set; }
        public static void Init(Android.App.Application application) { Application = application; }
    }

    // On the main thread the action runs at once; from another thread it is posted to the host's main thread.
    public static class MainThread
    {
        public static void BeginInvokeOnMainThread(Action action) => Host.Post(action);
    }

    public static class AppInfo
    {
        public static string PackageName { get; set; } = "com.torrobex";
        public static string Name { get; set; } = "Torrobex";
        public static string VersionString { get; set; } = "1.0";
    }

    public enum DeviceIdiom { Unknown, Phone, Tablet, Desktop, Watch }

    public static class DeviceInfo
    {
        public static DeviceIdiom Idiom { get; set; } = DeviceIdiom.Phone;
        public static string Platform { get; set; } = "Android";
        public static string VersionString { get; set; } = "13";
    }

    public enum DisplayOrientation { Unknown, Portrait, Landscape }

    public struct DisplayInfo
    {
        public DisplayInfo(double width, double height, double density, DisplayOrientation orientation)
        {
            Width = width; Height = height; Density = density; Orientation = orientation;
        }
        public double Width { get; }
        public double Height { get; }
        public double Density { get; }
        public DisplayOrientation Orientation { get; }
    }

    public static class DeviceDisplay
    {
        public static DisplayInfo MainDisplayInfo { get; set; } = new DisplayInfo(1080, 1920, 1, DisplayOrientation.Portrait);
    }

    public static class FileSystem
    {
        public static string CacheDirectory { get; set; } = System.IO.Path.GetTempPath();
    }

    public enum NetworkAccess { Unknown, None, Local, Internet }
    public enum ConnectionProfile { Unknown, Bluetooth, Cellular, WiFi }

    public class ConnectivityChangedEventArgs : EventArgs
    {
        public ConnectivityChangedEventArgs(NetworkAccess access, IEnumerable<ConnectionProfile> connectionProfiles)
        {
            NetworkAccess = access; ConnectionProfiles = connectionProfiles;
        }
        public NetworkAccess NetworkAccess { get; }
        public IEnumerable<ConnectionProfile> ConnectionProfiles { get; }
    }

    // The network state; setting it raises ConnectivityChanged as the platform would.
    public static class Connectivity
    {
        static NetworkAccess access = NetworkAccess.Internet;
        static IEnumerable<ConnectionProfile> profiles = new[] { ConnectionProfile.WiFi };
        public static NetworkAccess NetworkAccess => access;
        public static IEnumerable<ConnectionProfile> ConnectionProfiles => profiles;
        public static event EventHandler<ConnectivityChangedEventArgs> ConnectivityChanged;
        public static void Set(NetworkAccess networkAccess, params ConnectionProfile[] connectionProfiles)
        {
            access = networkAccess; profiles = connectionProfiles;
            ConnectivityChanged?.Invoke(null, new ConnectivityChangedEventArgs(access, profiles));
        }
    }

    public class Location
    {
        public Location() { }
        public Location(double latitude, double longitude) { Latitude = latitude; Longitude = longitude; }

        // Great-circle distance between two positions.
        public static double CalculateDistance(Location locationStart, Location locationEnd, DistanceUnits units)
        {
            const double earthRadiusKm = 6371;
            double Rad(double deg) => deg * System.Math.PI / 180;
            var dLat = Rad(locationEnd.Latitude - locationStart.Latitude);
            var dLon = Rad(locationEnd.Longitude - locationStart.Longitude);
            var a = System.Math.Sin(dLat / 2) * System.Math.Sin(dLat / 2) +
                    System.Math.Cos(Rad(locationStart.Latitude)) * System.Math.Cos(Rad(locationEnd.Latitude)) * System.Math.Sin(dLon / 2) * System.Math.Sin(dLon / 2);
            var km = earthRadiusKm * 2 * System.Math.Atan2(System.Math.Sqrt(a), System.Math.Sqrt(1 - a));
            return units == DistanceUnits.Kilometers ? km : km / 1.609344;
        }
        public double Latitude { get; set; }
        public double Longitude { get; set; }
    }

    public static class Geolocation
    {
        // The device's position, as the host or a test sets it; null when there is no fix.
        public static Location Current { get; set; }
        public static Task<Location> GetLastKnownLocationAsync() => Task.FromResult(Current);
        public static Task<Location> GetLocationAsync() => Task.FromResult(Current);
    }

    public class FileBase
    {
        public FileBase(string fullPath) { FullPath = fullPath; FileName = System.IO.Path.GetFileName(fullPath); }
        public string FullPath { get; }
        public string FileName { get; set; }
        // The type that the file's extension names.
        public string ContentType => Android.Webkit.MimeTypeMap.Singleton.GetMimeTypeFromExtension(Android.Webkit.MimeTypeMap.GetFileExtensionFromUrl(FullPath));
    }

    public class ReadOnlyFile : FileBase
    {
        public ReadOnlyFile(string fullPath) : base(fullPath) { }
    }

    public class FileResult : FileBase
    {
        public FileResult(string fullPath) : base(fullPath) { }
    }

    public class OpenFileRequest
    {
        public string Title { get; set; }
        public ReadOnlyFile File { get; set; }
    }

    public class ShareTextRequest
    {
        public string Title { get; set; }
        public string Text { get; set; }
        public string Uri { get; set; }
    }

    // Android's chooser over a send of the request's text (and link), under the request's title.
    public static class Share
    {
        public static Task RequestAsync(ShareTextRequest request)
        {
            var send = new Intent(Intent.ActionSend).SetType("text/plain")
                .PutExtra(Intent.ExtraText, string.Join(Environment.NewLine, new[] { request.Text, request.Uri }.Where(t => !string.IsNullOrWhiteSpace(t))));
            Platform.Application.StartActivity(Intent.CreateChooser(send, request.Title ?? string.Empty).SetFlags(ActivityFlags.ClearTop | ActivityFlags.NewTask));
            return Task.CompletedTask;
        }
    }

    // Android's chooser over a view of the file: its content URI (the library's file provider) and its type.
    public static class Launcher
    {
        public static Task OpenAsync(OpenFileRequest request)
        {
            var uri = AndroidX.Core.Content.FileProvider.GetUriForFile(Platform.Application, $"{AppInfo.PackageName}.fileProvider", new Java.IO.File(request.File.FullPath));
            var view = new Intent(Intent.ActionView).SetDataAndType(uri, request.File.ContentType).SetFlags(ActivityFlags.GrantReadUriPermission);
            Platform.Application.StartActivity(Intent.CreateChooser(view, request.Title ?? string.Empty).SetFlags(ActivityFlags.ClearTop | ActivityFlags.NewTask));
            return Task.CompletedTask;
        }
    }

    public enum DistanceUnits { Kilometers, Miles }

    public class FilePickerFileType
    {
        FilePickerFileType(string mimeType) { MimeType = mimeType; }
        internal string MimeType { get; }
        public static FilePickerFileType Images { get; } = new FilePickerFileType("image/*");
        public static FilePickerFileType Videos { get; } = new FilePickerFileType("video/*");
    }

    public class PickOptions
    {
        public FilePickerFileType FileTypes { get; set; }
    }

    // The system's document picker, behind a chooser: the documents picked (copies in the cache), or null when the user leaves it.
    public static class FilePicker
    {
        public static async Task<FileResult> PickAsync(PickOptions options = null) => (await Pick(options?.FileTypes?.MimeType ?? "*/*", false))?.FirstOrDefault();
        public static Task<IEnumerable<FileResult>> PickMultipleAsync(PickOptions options = null) => Pick(options?.FileTypes?.MimeType ?? "*/*", true);

        internal static Task<IEnumerable<FileResult>> Pick(string mimeType, bool multiple)
        {
            var picked = new TaskCompletionSource<IEnumerable<FileResult>>();
            var intent = new Intent(Intent.ActionGetContent).SetType(mimeType).AddCategory(Intent.CategoryOpenable).PutExtra(Intent.ExtraAllowMultiple, multiple);
            if (!Host.StartActivityForResult(Intent.CreateChooser(intent, null), (result, data) => picked.SetResult(result != Result.Ok ? null
                : data.ClipData == null ? new[] { Cached(data.Data) } : Enumerable.Range(0, data.ClipData.ItemCount).Select(i => Cached(data.ClipData.GetItemAt(i).Uri)).ToArray())))
                picked.SetResult(null);
            return picked.Task;
        }

        // As Xamarin.Essentials does, a picked document is copied into the cache under its own name: FullPath is that file.
        static FileResult Cached(Android.Net.Uri uri)
        {
            var path = System.IO.Path.Combine(FileSystem.CacheDirectory, Guid.NewGuid().ToString("N"), System.IO.Path.GetFileName(uri.Path));
            System.IO.Directory.CreateDirectory(System.IO.Path.GetDirectoryName(path));
            using (var document = Host.Application.ContentResolver.OpenInputStream(uri))
            using (var file = System.IO.File.Create(path))
                document.CopyTo(file);
            return new FileResult(path);
        }
    }

    // The device's camera app (the system's camera screen) writes the picture or video to a file in the cache; the
    // gallery is the document picker for pictures. Null when the user leaves.
    public static class MediaPicker
    {
        public static bool IsCaptureSupported => true;
        public static Task<FileResult> CapturePhotoAsync() => Capture(MediaStore.ActionImageCapture, ".png");
        public static Task<FileResult> CaptureVideoAsync() => Capture(MediaStore.ActionVideoCapture, ".mp4");
        public static async Task<FileResult> PickPhotoAsync() => (await FilePicker.Pick("image/*", false))?.FirstOrDefault();

        static Task<FileResult> Capture(string action, string extension)
        {
            var path = System.IO.Path.Combine(FileSystem.CacheDirectory, Guid.NewGuid().ToString("N") + extension);
            var taken = new TaskCompletionSource<FileResult>();
            var intent = new Intent(action).PutExtra(MediaStore.ExtraOutput, Android.Net.Uri.FromFile(new Java.IO.File(path)));
            if (!Host.StartActivityForResult(intent, (result, data) => taken.SetResult(result == Result.Ok ? new FileResult(path) : null)))
                taken.SetResult(null);
            return taken.Task;
        }
    }
}
