// Stand-in for Android.Media (android.media) of Mono.Android.
using System;
namespace Android.Media
{
    public enum Orientation { Undefined = 0, Normal = 1, Rotate180 = 3, Rotate90 = 6, Rotate270 = 8 }
}

namespace Android.Media
{
    public class MediaScannerConnection : Java.Lang.Object
    {
        public static void ScanFile(Android.Content.Context context, string[] paths, string[] mimeTypes, IOnScanCompletedListener callback)
        {
            foreach (var path in paths)
                callback?.OnScanCompleted(path, Android.Net.Uri.Parse("file://" + path));
        }

        public interface IOnScanCompletedListener : Android.Runtime.IJavaObject
        {
            void OnScanCompleted(string path, Android.Net.Uri uri);
        }
    }
}

namespace Android.Media
{
    // Holds the audio routing the app sets.
    public class AudioManager : Java.Lang.Object
    {
        public const string ActionHeadsetPlug = "android.intent.action.HEADSET_PLUG";
        public bool SpeakerphoneOn { get; set; }
        public bool BluetoothScoOn { get; set; }
        public bool MicrophoneMute { get; set; }
        public Mode Mode { get; set; }
        public RingerMode RingerMode { get; set; } = RingerMode.Normal;
        public AudioFocus Focus { get; private set; }
        public void StartBluetoothSco() { }
        public void StopBluetoothSco() { }
        public AudioFocusRequest RequestAudioFocus(IOnAudioFocusChangeListener l, Stream streamType, AudioFocus durationHint) { Focus = durationHint; return AudioFocusRequest.Granted; }
        public AudioFocusRequest AbandonAudioFocus(IOnAudioFocusChangeListener l) { Focus = AudioFocus.None; return AudioFocusRequest.Granted; }
        // Connected audio devices, as the host sets them.
        public AudioDeviceInfo[] Devices { get; set; } = new AudioDeviceInfo[0];
        public AudioDeviceInfo[] GetDevices(GetDevicesTargets flags) => Devices;

        public interface IOnAudioFocusChangeListener : Android.Runtime.IJavaObject { }
    }

    public sealed class AudioDeviceInfo : Java.Lang.Object
    {
        public AudioDeviceInfo(AudioDeviceType type) { Type = type; }
        public AudioDeviceType Type { get; }
    }

    public enum AudioDeviceType { Unknown = 0, WiredHeadset = 3, UsbDevice = 11 }

    [Flags]
    public enum GetDevicesTargets { Inputs = 1, Outputs = 2, All = 3 }

    public enum RingerMode { Silent = 0, Vibrate = 1, Normal = 2 }
    public enum Stream { VoiceCall = 0, System = 1, Ring = 2, Music = 3, Alarm = 4, Notification = 5 }
    public enum AudioFocus { None = 0, GainTransient = 2 }
    public enum AudioFocusRequest { Failed = 0, Granted = 1 }

    public enum Mode { Current = -1, Normal = 0, Ringtone = 1, InCall = 2, InCommunication = 3 }

    // A player holds its source, position and whether it plays; no sound is decoded here. Started, it completes (on the
    // main thread) after its length, which only an MPEG-4 file's header gives, unless it loops.
    public class MediaPlayer : Java.Lang.Object
    {
        int plays;
        public string DataSource { get; private set; }
        public bool IsPlaying { get; private set; }
        public bool Looping { get; set; }
        public int CurrentPosition { get; private set; }
        public int Duration { get; private set; }
        public AudioAttributes Attributes { get; private set; }
        public event EventHandler Completion;
        public static MediaPlayer Create(Android.Content.Context context, Android.Net.Uri uri) => new MediaPlayer { DataSource = uri?.ToString() };
        public void SetDataSource(string path) { DataSource = path; Duration = (int)(Mpeg4.Duration(path) ?? 0); }
        public void SetDataSource(Android.Content.Context context, Android.Net.Uri uri) => DataSource = uri?.ToString();
        public void SetAudioAttributes(AudioAttributes attributes) => Attributes = attributes;
        public void Prepare() { }
        public void Start()
        {
            IsPlaying = true;
            int play = ++plays;
            if (!Looping)
                System.Threading.Tasks.Task.Delay(Math.Max(0, Duration - CurrentPosition)).ContinueWith(_ => Android.App.Host.Post(() => { if (IsPlaying && play == plays) Complete(); }));
        }
        public void Pause() => IsPlaying = false;
        public void Stop() { IsPlaying = false; CurrentPosition = 0; }
        public void SeekTo(int msec) => CurrentPosition = msec;
        public void Reset() { Stop(); DataSource = null; }
        public void Release() => Reset();
        // Plays to the end at once, as a finished playback would.
        public void Complete() { IsPlaying = false; CurrentPosition = Duration; Completion?.Invoke(this, EventArgs.Empty); }
        public interface IOnCompletionListener : Android.Runtime.IJavaObject { void OnCompletion(MediaPlayer mp); }
        public interface IOnPreparedListener : Android.Runtime.IJavaObject { void OnPrepared(MediaPlayer mp); }
    }

    public class RingtoneManager : Java.Lang.Object
    {
        public const string ActionRingtonePicker = "android.intent.action.RINGTONE_PICKER";
        public const string ExtraRingtoneType = "android.intent.extra.ringtone.TYPE";
        public const string ExtraRingtoneShowDefault = "android.intent.extra.ringtone.SHOW_DEFAULT";
        public const string ExtraRingtoneShowSilent = "android.intent.extra.ringtone.SHOW_SILENT";
        public const string ExtraRingtoneDefaultUri = "android.intent.extra.ringtone.DEFAULT_URI";
        public const string ExtraRingtoneExistingUri = "android.intent.extra.ringtone.EXISTING_URI";
        public const string ExtraRingtonePickedUri = "android.intent.extra.ringtone.PICKED_URI";
        public static Ringtone GetRingtone(Android.Content.Context context, Android.Net.Uri ringtoneUri) => new Ringtone(ringtoneUri);
        public static Android.Net.Uri GetDefaultUri(RingtoneType type) => Android.Net.Uri.Parse("content://settings/system/" + (type == RingtoneType.Ringtone ? "ringtone" : type == RingtoneType.Alarm ? "alarm_alert" : "notification_sound"));
    }

    // A ringtone holds its URI and whether it plays; its title is the last part of the URI.
    public class Ringtone : Java.Lang.Object
    {
        public Ringtone(Android.Net.Uri uri) { Uri = uri; }
        public Android.Net.Uri Uri { get; }
        public bool IsPlaying { get; private set; }
        public string GetTitle(Android.Content.Context context) => Uri?.LastPathSegment;
        public void Play() => IsPlaying = true;
        public void Stop() => IsPlaying = false;
    }

    [Flags]
    public enum RingtoneType { Ringtone = 1, Notification = 2, Alarm = 4, All = 7 }

    public sealed class AudioAttributes : Java.Lang.Object
    {
        public AudioUsageKind Usage { get; private set; }
        public AudioContentType ContentType { get; private set; }

        public sealed class Builder : Java.Lang.Object
        {
            readonly AudioAttributes attributes = new AudioAttributes();
            public Builder SetUsage(AudioUsageKind usage) { attributes.Usage = usage; return this; }
            public Builder SetContentType(AudioContentType contentType) { attributes.ContentType = contentType; return this; }
            public Builder SetFlags(AudioFlags flags) => this;
            public Builder SetLegacyStreamType(Stream streamType) => this;
            public AudioAttributes Build() => attributes;
        }
    }

    [Flags]
    public enum AudioFlags { None = 0 }

    public enum AudioContentType { Unknown = 0, Music = 2, Sonification = 4 }
    public enum AudioUsageKind { Unknown = 0, Media = 1, Alarm = 4, Notification = 5, NotificationEvent = 10 }

    // No EXIF data is read here: every image has normal orientation.
    public class ExifInterface : Java.Lang.Object
    {
        public const string TagOrientation = "Orientation";
        public ExifInterface(string filename) { }
        public int GetAttributeInt(string tag, int defaultValue) => defaultValue;
    }

    // Reads the length (ms) from an MPEG-4 file's header; no other media is parsed here.
    public class MediaMetadataRetriever : Java.Lang.Object
    {
        string path;
        public void SetDataSource(string path) => this.path = path;
        public string ExtractMetadata(MetadataKey keyCode) => keyCode == MetadataKey.Duration ? Mpeg4.Duration(path)?.ToString() : null;
    }

    // An MPEG-4 file with its header only (ftyp, then moov with the movie header mvhd: time scale and length) and no
    // samples: the recorder's silent sound and the camera's blank video.
    internal static class Mpeg4
    {
        internal static void Write(string path, long milliseconds)
        {
            using var file = new System.IO.BinaryWriter(System.IO.File.Create(path));
            void Box(string type, int size) { file.Write(System.Buffers.Binary.BinaryPrimitives.ReverseEndianness(size)); file.Write(System.Text.Encoding.ASCII.GetBytes(type)); }
            void Int(uint value) => file.Write(System.Buffers.Binary.BinaryPrimitives.ReverseEndianness(value));
            Box("ftyp", 24);
            file.Write(System.Text.Encoding.ASCII.GetBytes("isom"));
            Int(0x200);
            file.Write(System.Text.Encoding.ASCII.GetBytes("isommp41"));
            Box("moov", 116);
            Box("mvhd", 108);
            foreach (var value in new uint[] { 0, 0, 0, 1000, (uint)milliseconds, 0x10000 }) Int(value);
            file.Write(new byte[] { 1, 0 });
            file.Write(new byte[10]);
            foreach (var value in new uint[] { 0x10000, 0, 0, 0, 0x10000, 0, 0, 0, 0x40000000 }) Int(value);
            file.Write(new byte[24]);
            Int(1);
        }

        // The length in ms from the movie header, or null for a file that is not MPEG-4.
        internal static long? Duration(string path)
        {
            if (!System.IO.File.Exists(path)) return null;
            var bytes = System.IO.File.ReadAllBytes(path);
            uint At(int i) => System.Buffers.Binary.BinaryPrimitives.ReadUInt32BigEndian(bytes.AsSpan(i));
            for (int box = 0; box + 8 <= bytes.Length && At(box) >= 8;)
            {
                var type = System.Text.Encoding.ASCII.GetString(bytes, box + 4, 4);
                if (type == "moov") { box += 8; continue; }
                if (type == "mvhd" && box + 40 <= bytes.Length)
                    return bytes[box + 8] == 1 ? (long)(System.Buffers.Binary.BinaryPrimitives.ReadUInt64BigEndian(bytes.AsSpan(box + 32)) * 1000 / At(box + 28))
                        : At(box + 24) * 1000L / At(box + 20);
                box += (int)At(box);
            }
            return null;
        }
    }

    public enum MetadataKey { Duration = 9 }

    // No video frames here: no thumbnail is made.
    public class ThumbnailUtils : Java.Lang.Object
    {
        public static System.Threading.Tasks.Task<Android.Graphics.Bitmap> CreateVideoThumbnailAsync(string filePath, ThumbnailKind kind) => System.Threading.Tasks.Task.FromResult<Android.Graphics.Bitmap>(null);
    }

    public enum ThumbnailKind { FullScreenKind = 2 }
}

namespace Android.Media
{
    public enum AudioSource { Default = 0, Mic = 1 }
    public enum OutputFormat { Default = 0, Mpeg4 = 2 }
    public enum AudioEncoder { Default = 0, Aac = 3 }

    // A recorder holds its settings and whether it records; no sound is taken here: stopped, it leaves a silent MPEG-4 file
    // of the recorded length at its output.
    public class MediaRecorder : Java.Lang.Object
    {
        string output;
        DateTime started;
        public AudioSource Source { get; private set; }
        public OutputFormat Format { get; private set; }
        public AudioEncoder Encoder { get; private set; }
        public void SetAudioSource(AudioSource source) => Source = source;
        public void SetOutputFormat(OutputFormat format) => Format = format;
        public void SetAudioEncoder(AudioEncoder encoder) => Encoder = encoder;
        public bool Recording { get; private set; }
        public MediaRecorder() { }
        public MediaRecorder(Android.Content.Context context) { }
        public void SetOutputFile(string path) => output = path;
        public void Prepare() { }
        public void Start() { Recording = true; started = DateTime.UtcNow; }
        public void Stop()
        {
            if (Recording) Mpeg4.Write(output, (long)(DateTime.UtcNow - started).TotalMilliseconds);
            Recording = false;
        }
        public void Reset() => Recording = false;
        public void Release() => Recording = false;
    }
}
