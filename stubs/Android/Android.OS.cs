// Stand-in for Android.OS (android.os) of Mono.Android.
using System;
using System.Collections.Generic;
using Android.Runtime;

namespace Android.OS
{
    public class ParcelFileDescriptor : Java.Lang.Object { }

    public interface IParcelable : IJavaObject { }

    public interface IBinder : IJavaObject { }

    public class Binder : Java.Lang.Object, IBinder { }

    // A bundle holds its values by key.
    public sealed class Bundle : Java.Lang.Object
    {
        readonly Dictionary<string, object> values = new Dictionary<string, object>();
        public Bundle() { }
        internal void Put(string key, object value) => values[key] = value;
        internal object Raw(string key) => Value(key);
        object Value(string key) => values.TryGetValue(key, out var v) ? v : null;
        public Java.Lang.Object Get(string key) => Value(key) switch
        {
            Java.Lang.Object o => o,
            string s => s,
            int i => i,
            long l => l,
            bool b => b,
            double d => d,
            _ => null,
        };
        public ICollection<string> KeySet() => values.Keys;
        public bool ContainsKey(string key) => values.ContainsKey(key);
        public void PutString(string key, string value) => Put(key, value);
        public void PutInt(string key, int value) => Put(key, value);
        public void PutBoolean(string key, bool value) => Put(key, value);
        public string GetString(string key) => Value(key) as string;
        public string GetCharSequence(string key) => Value(key)?.ToString();
        public string GetString(string key, string defaultValue) => Value(key) as string ?? defaultValue;
        public int GetInt(string key, int defaultValue = 0) => Value(key) is int i ? i : defaultValue;
        public bool GetBoolean(string key, bool defaultValue = false) => Value(key) is bool b ? b : defaultValue;
    }

    public enum BuildVersionCodes { M = 23, N = 24, O = 26, P = 28, Q = 29, R = 30, S = 31, Tiramisu = 33 }

    public static class Build
    {
        public static class VersionCodes
        {
            public const int M = 23, N = 24, O = 26, P = 28, Q = 29, R = 30, S = 31, Tiramisu = 33;
        }
        public static class VERSION
        {
            public static BuildVersionCodes SdkInt { get; set; } = BuildVersionCodes.Tiramisu;
            public static string Release { get; set; } = "13";
        }
    }

    public abstract class Vibrator : Java.Lang.Object
    {
        public long[] Pattern { get; private set; }
        public void Vibrate(long[] pattern, int repeat) => Pattern = pattern;
        public void Vibrate(VibrationEffect vibe) => Pattern = vibe.Timings;
        public void Cancel() => Pattern = null;
    }

    public class VibratorManager : Java.Lang.Object
    {
        public Vibrator DefaultVibrator { get; } = new DeviceVibrator();
    }

    // The device's vibrator; it holds the pattern it plays.
    public sealed class DeviceVibrator : Vibrator { }

    public class VibrationEffect : Java.Lang.Object
    {
        internal long[] Timings { get; private set; }
        public static VibrationEffect CreateWaveform(long[] timings, int repeat) => new VibrationEffect { Timings = timings };
    }

    public sealed class PowerManager : Java.Lang.Object
    {
        public WakeLock NewWakeLock(WakeLockFlags levelAndFlags, string tag) => new WakeLock();
        // The packages a user let ignore battery optimization on the system's page (SystemActivity); none on a fresh install.
        public static HashSet<string> IgnoringBatteryOptimizations { get; } = new HashSet<string>();
        public bool IsIgnoringBatteryOptimizations(string packageName) => IgnoringBatteryOptimizations.Contains(packageName);
        public bool IsInteractive { get; set; } = true;
        public bool IsDeviceIdleMode { get; set; }

        public sealed class WakeLock : Java.Lang.Object
        {
            public bool IsHeld { get; private set; }
            public void Acquire() => IsHeld = true;
            public void Release() => IsHeld = false;
        }
    }

    [Flags]
    public enum WakeLockFlags { Partial = 1, Full = 26, ProximityScreenOff = 32 }

    public static class Environment
    {
        public static string DirectoryPictures => "Pictures";
        public static string DirectoryMovies => "Movies";
        public static string DirectoryMusic => "Music";
        public static string DirectoryDocuments => "Documents";
        // Public folders lie under the machine's temporary folder.
        public static Java.IO.File GetExternalStoragePublicDirectory(string type) => new Java.IO.File(System.IO.Path.Combine(System.IO.Path.GetTempPath(), type));
    }
}
