// Stand-in for Android.Content (android.content) of Mono.Android.
using System;
using System.Collections.Generic;
using Android.OS;
using Android.Runtime;

namespace Android.Content
{
    public abstract class Context : Java.Lang.Object
    {
        public const string ConnectivityService = "connectivity";
        public const string NotificationService = "notification";
        public const string PowerService = "power";
        public const string WifiService = "wifi";
        public const string InputMethodService = "input_method";
        public const string AudioService = "audio";
        public const string ClipboardService = "clipboard";
        public const string LocationService = "location";
        public const string VibratorService = "vibrator";
        public const string WindowService = "window";
        public const string ActivityService = "activity";
        public const string AlarmService = "alarm";
        public const string BluetoothService = "bluetooth";
        public const string KeyguardService = "keyguard";
        public const string ShortcutService = "shortcut";
        public const string VibratorManagerService = "vibrator_manager";
        public const string LayoutInflaterService = "layout_inflater";
        public const string SearchService = "search";

        public Android.Content.Res.Resources.Theme Theme { get; } = new Android.Content.Res.Resources.Theme();
        public virtual void SetTheme(int resid) { }

        protected Context() { }
        protected Context(IntPtr javaReference, JniHandleOwnership transfer) : base(javaReference, transfer) { }

        // Started activities and services, in order; Android.App.Host runs those of the app.
        public static List<Intent> Started { get; } = new List<Intent>();

        public virtual Context ApplicationContext => Android.App.Application.Context ?? this;
        public virtual string PackageName => "com.torrobex";
        public virtual Android.Content.Res.Resources Resources { get; } = new Android.Content.Res.Resources();
        public virtual ContentResolver ContentResolver { get; } = new ContentResolver();
        public virtual Android.Content.PM.PackageManager PackageManager { get; } = new Android.Content.PM.PackageManager();

        // As on Android, a start that no activity takes throws.
        public virtual void StartActivity(Intent intent)
        {
            lock (Started) Started.Add(intent);
            if (!Android.App.Host.StartActivity(intent, null) && Android.App.Host.Resolve(intent, typeof(Android.App.Activity)) == null)
                throw new ActivityNotFoundException("No Activity found to handle " + intent.Action);
        }
        public virtual ComponentName StartService(Intent service) { lock (Started) Started.Add(service); Android.App.Host.StartService(service); return new ComponentName(this, service.Component?.ClassName); }
        public virtual Intent RegisterReceiver(BroadcastReceiver receiver, IntentFilter filter) => null;
        public virtual void UnregisterReceiver(BroadcastReceiver receiver) { }
        // One service object per name for the whole app, made on first use.
        static readonly Dictionary<string, Java.Lang.Object> services = new Dictionary<string, Java.Lang.Object>();
        public static Dictionary<string, Func<Java.Lang.Object>> ServiceFactories { get; } = new Dictionary<string, Func<Java.Lang.Object>>
        {
            [AudioService] = () => new Android.Media.AudioManager(),
            [NotificationService] = () => new Android.App.NotificationManager(),
            [PowerService] = () => new Android.OS.PowerManager(),
            [WifiService] = () => new Android.Net.Wifi.WifiManager(),
            [InputMethodService] = () => new Android.Views.InputMethods.InputMethodManager(),
            [ClipboardService] = () => new ClipboardManager(),
            [ConnectivityService] = () => new Android.Net.ConnectivityManager(),
            [KeyguardService] = () => new Android.App.KeyguardManager(),
            [AlarmService] = () => new Android.App.AlarmManager(),
            [ActivityService] = () => new Android.App.ActivityManager(),
            [VibratorService] = () => new Android.OS.DeviceVibrator(),
            [VibratorManagerService] = () => new Android.OS.VibratorManager(),
            [ShortcutService] = () => new Android.Content.PM.ShortcutManager(),
            [BluetoothService] = () => new Android.Bluetooth.BluetoothManager(),
            [SearchService] = () => new Android.App.SearchManager(),
            [WindowService] = () => new Android.Views.WindowManager(),
            [LayoutInflaterService] = () => Android.Views.LayoutInflater.From(Android.App.Application.Context),
        };
        public virtual Java.Lang.Object GetSystemService(string name)
        {
            lock (services)
            {
                if (!services.TryGetValue(name, out var service) && ServiceFactories.TryGetValue(name, out var make))
                    services[name] = service = make();
                return service;
            }
        }
        public virtual string GetString(int resId) => Android.Content.Res.Resources.Strings.TryGetValue(resId, out var s) ? s : string.Empty;
        public virtual Java.IO.File CacheDir => new Java.IO.File(System.IO.Path.GetTempPath());
        public virtual Java.IO.File GetExternalFilesDir(string type) => new Java.IO.File(System.IO.Path.Combine(System.IO.Path.GetTempPath(), type ?? string.Empty));

        readonly Dictionary<string, ISharedPreferences> prefs = new Dictionary<string, ISharedPreferences>();
        public virtual ISharedPreferences GetSharedPreferences(string name, FileCreationMode mode)
        {
            lock (prefs)
            {
                if (!prefs.TryGetValue(name, out var p))
                    prefs[name] = p = new SharedPreferences();
                return p;
            }
        }
    }

    [Flags]
    public enum FileCreationMode { Private = 0, Append = 0x8000 }

    public class ContextWrapper : Context
    {
        public ContextWrapper() { }
        protected ContextWrapper(IntPtr javaReference, JniHandleOwnership transfer) : base(javaReference, transfer) { }
        public ContextWrapper(Context context) { }
    }

    public interface IDialogInterface : IJavaObject { }

    public class IntentSender : Java.Lang.Object { }

    public class ActivityNotFoundException : Java.Lang.RuntimeException
    {
        public ActivityNotFoundException(string message) : base(message) { }
    }

    public interface IDialogInterfaceOnCancelListener : IJavaObject { }

    public class DialogClickEventArgs : EventArgs
    {
        public DialogClickEventArgs(int which) { Which = which; }
        public int Which { get; }
    }

    public class ClipDescription : Java.Lang.Object
    {
        readonly string[] mimeTypes;
        public ClipDescription(string label, string[] mimeTypes) { this.mimeTypes = mimeTypes; }
        public string[] FilterMimeTypes(string mimeType)
        {
            var prefix = mimeType.TrimEnd('*');
            var result = System.Array.FindAll(mimeTypes, m => mimeType == "*/*" || m.StartsWith(prefix));
            return result.Length == 0 ? null : result;
        }
    }

    public class ClipboardManager : Java.Lang.Object
    {
        public ClipData PrimaryClip { get; set; }
    }

    // A clip holds its items: text or a URI.
    public class ClipData : Java.Lang.Object
    {
        readonly List<Item> items = new List<Item>();
        public string Label { get; private set; }
        public int ItemCount => items.Count;
        public Item GetItemAt(int index) => items[index];
        public static ClipData NewPlainText(string label, string text) { var c = new ClipData { Label = label }; c.items.Add(new Item(text)); return c; }
        public static ClipData NewRawUri(string label, Android.Net.Uri uri) { var c = new ClipData { Label = label }; c.items.Add(new Item(uri)); return c; }
        public void AddItem(Item item) => items.Add(item);

        public class Item : Java.Lang.Object
        {
            public Item(string text) { Text = text; }
            public Item(Android.Net.Uri uri) { Uri = uri; }
            public string Text { get; }
            public Android.Net.Uri Uri { get; }
        }
    }

    // Column values for a content provider row.
    public sealed class ContentValues : Java.Lang.Object
    {
        readonly Dictionary<string, object> values = new Dictionary<string, object>();
        public void Put(string key, string value) => values[key] = value;
        public void Put(string key, long value) => values[key] = value;
        public void Put(string key, int value) => values[key] = value;
        public object Get(string key) => values.TryGetValue(key, out var v) ? v : null;
    }

    public class ComponentName : Java.Lang.Object
    {
        public ComponentName(Context context, string className) { PackageName = context?.PackageName; ClassName = className; }
        public ComponentName(Context context, Type type) : this(context, type.FullName) { }
        public ComponentName(string packageName, string className) { PackageName = packageName; ClassName = className; }
        public string PackageName { get; }
        public string ClassName { get; }
    }

    // An intent holds its action, target, flags and extras.
    public class Intent : Java.Lang.Object
    {
        public const string ActionMain = "android.intent.action.MAIN";
        public const string ActionView = "android.intent.action.VIEW";
        public const string ActionSend = "android.intent.action.SEND";
        public const string ActionSendto = "android.intent.action.SENDTO";
        public const string ActionSearch = "android.intent.action.SEARCH";
        public const string ActionSendMultiple = "android.intent.action.SEND_MULTIPLE";
        public const string ActionGetContent = "android.intent.action.GET_CONTENT";
        public const string ActionCreateDocument = "android.intent.action.CREATE_DOCUMENT";
        public const string CategoryOpenable = "android.intent.category.OPENABLE";
        public const string ExtraAllowMultiple = "android.intent.extra.ALLOW_MULTIPLE";
        public const string ExtraTitle = "android.intent.extra.TITLE";
        public const string ActionBootCompleted = "android.intent.action.BOOT_COMPLETED";
        public const string ActionScreenOn = "android.intent.action.SCREEN_ON";
        public const string ActionMyPackageReplaced = "android.intent.action.MY_PACKAGE_REPLACED";
        public const string CategoryDefault = "android.intent.category.DEFAULT";
        public const string CategoryBrowsable = "android.intent.category.BROWSABLE";
        public const string ExtraText = "android.intent.extra.TEXT";
        public const string ExtraStream = "android.intent.extra.STREAM";

        readonly Dictionary<string, object> extras = new Dictionary<string, object>();

        public Intent() { }
        public Intent(string action) { Action = action; }
        public Intent(string action, Android.Net.Uri uri) { Action = action; Data = uri; }
        public Intent(Context packageContext, Type type) { Component = new ComponentName(packageContext, type); }

        public string Action { get; set; }
        public Android.Net.Uri Data { get; set; }
        public string Type { get; set; }
        public ActivityFlags Flags { get; set; }
        public ComponentName Component { get; set; }
        public Bundle Extras { get { var b = new Bundle(); foreach (var e in extras) b.Put(e.Key, e.Value); return b; } }

        public Intent SetAction(string action) { Action = action; return this; }
        public Intent SetData(Android.Net.Uri data) { Data = data; return this; }
        public Intent SetType(string type) { Type = type; return this; }
        public Intent SetFlags(ActivityFlags flags) { Flags = flags; return this; }
        public Intent AddFlags(ActivityFlags flags) { Flags |= flags; return this; }
        public Intent SetClass(Context packageContext, Type type) { Component = new ComponentName(packageContext, type); return this; }
        public Intent SetComponent(ComponentName component) { Component = component; return this; }
        public List<string> Categories { get; } = new List<string>();
        public Intent AddCategory(string category) { Categories.Add(category); return this; }
        public Intent SetDataAndType(Android.Net.Uri data, string type) { Data = data; Type = type; return this; }
        public ClipData ClipData { get; set; }
        // No other app is installed here, so no activity answers an implicit intent.
        public ComponentName ResolveActivity(Android.Content.PM.PackageManager pm) => Component;

        Intent Put(string name, object value) { extras[name] = value; return this; }
        public Intent PutExtra(string name, string value) => Put(name, value);
        public Intent PutExtra(string name, int value) => Put(name, value);
        public Intent PutExtra(string name, long value) => Put(name, value);
        public Intent PutExtra(string name, bool value) => Put(name, value);
        public Intent PutExtra(string name, double value) => Put(name, value);
        public Intent PutExtra(string name, string[] value) => Put(name, value);
        public Intent PutExtra(string name, IParcelable value) => Put(name, value);
        public Intent PutExtra(string name, Bundle value) => Put(name, value);
        public Intent PutParcelableArrayListExtra(string name, IList<IParcelable> value) => Put(name, value);
        public Intent PutExtras(Intent src) { foreach (var e in src.extras) extras[e.Key] = e.Value; return this; }
        public Intent PutExtras(Bundle extras) { foreach (var k in extras.KeySet()) Put(k, extras.Raw(k)); return this; }

        public void RemoveExtra(string name) => extras.Remove(name);
        T Get<T>(string name, T defaultValue) => extras.TryGetValue(name, out var v) && v is T t ? t : defaultValue;
        public string GetStringExtra(string name) => Get<string>(name, null);
        public int GetIntExtra(string name, int defaultValue) => Get(name, defaultValue);
        public long GetLongExtra(string name, long defaultValue) => Get(name, defaultValue);
        public bool GetBooleanExtra(string name, bool defaultValue) => Get(name, defaultValue);
        public Bundle GetBundleExtra(string name) => Get<Bundle>(name, null);
        public Java.Lang.Object GetParcelableExtra(string name) => Get<Java.Lang.Object>(name, null);

        // As Android does when an activity is started: a send's streams (EXTRA_STREAM, one or a list) become its clip data.
        internal void MigrateExtraStreamToClipData()
        {
            if (ClipData != null || (Action != ActionSend && Action != ActionSendMultiple) || !extras.TryGetValue(ExtraStream, out var stream)) return;
            foreach (var uri in System.Linq.Enumerable.OfType<Android.Net.Uri>(stream as IEnumerable<IParcelable> ?? new[] { stream as IParcelable }))
                if (ClipData == null) ClipData = ClipData.NewRawUri(null, uri); else ClipData.AddItem(new ClipData.Item(uri));
        }

        public static Intent CreateChooser(Intent target, string title)
        {
            var chooser = new Intent("android.intent.action.CHOOSER");
            chooser.extras["android.intent.extra.INTENT"] = target;
            chooser.extras["android.intent.extra.TITLE"] = title;
            return chooser;
        }
    }

    [Flags]
    public enum ActivityFlags
    {
        NoHistory = 0x40000000, SingleTop = 0x20000000, NewTask = 0x10000000, MultipleTask = 0x08000000,
        ClearTop = 0x04000000, ForwardResult = 0x02000000, PreviousIsTop = 0x01000000, ExcludeFromRecents = 0x00800000,
        ResetTaskIfNeeded = 0x00200000, LaunchedFromHistory = 0x00100000,
        NewDocument = 0x00080000, NoUserAction = 0x00040000, ReorderToFront = 0x00020000,
        ClearTask = 0x00008000, TaskOnHome = 0x00004000, GrantReadUriPermission = 1, GrantWriteUriPermission = 2,
    }

    public class IntentFilter : Java.Lang.Object
    {
        readonly List<string> actions = new List<string>();
        public IntentFilter() { }
        public IntentFilter(string action) { actions.Add(action); }
        public void AddAction(string action) => actions.Add(action);
    }

    public abstract class BroadcastReceiver : Java.Lang.Object
    {
        protected BroadcastReceiver() { }
        protected BroadcastReceiver(IntPtr javaReference, JniHandleOwnership transfer) : base(javaReference, transfer) { }
        public abstract void OnReceive(Context context, Intent intent);
    }

    [AttributeUsage(AttributeTargets.Class)]
    public sealed class BroadcastReceiverAttribute : Attribute
    {
        public bool Enabled { get; set; }
        public bool Exported { get; set; }
        public string Name { get; set; }
        public string Label { get; set; }
    }

    // The media store rows inserted, in order; queries find no rows.
    public class ContentResolver : Java.Lang.Object
    {
        public List<KeyValuePair<Android.Net.Uri, ContentValues>> Inserted { get; } = new List<KeyValuePair<Android.Net.Uri, ContentValues>>();
        public Android.Net.Uri Insert(Android.Net.Uri url, ContentValues values)
        {
            lock (Inserted)
            {
                Inserted.Add(new KeyValuePair<Android.Net.Uri, ContentValues>(url, values));
                return Android.Net.Uri.Parse(url + "/" + Inserted.Count);
            }
        }
        // MIME types of content URIs, as the host registers them; a document that the system's pickers hand out is a file,
        // of the type its extension names.
        public Dictionary<string, string> Types { get; } = new Dictionary<string, string>();
        public string GetType(Android.Net.Uri url) => url == null ? null : Types.TryGetValue(url.ToString(), out var t) ? t
            : url.Host == Android.App.SystemActivity.Documents ? Android.Webkit.MimeTypeMap.Singleton.GetMimeTypeFromExtension(Android.Webkit.MimeTypeMap.GetFileExtensionFromUrl(url.Path)) : null;
        public Android.Database.ICursor Query(Android.Net.Uri uri, string[] projection, string selection, string[] selectionArgs, string sortOrder) => null;
        public System.IO.Stream OpenInputStream(Android.Net.Uri uri) => System.IO.File.OpenRead(uri.Path);
        public System.IO.Stream OpenOutputStream(Android.Net.Uri uri) => Row(uri) is ContentValues row ? MediaFile(row) : System.IO.File.Create(uri.Path);
        // The media-store row that Insert gave the URI of.
        ContentValues Row(Android.Net.Uri uri)
        {
            lock (Inserted)
                for (int i = 0; i < Inserted.Count; i++)
                    if (uri?.ToString() == Inserted[i].Key + "/" + (i + 1)) return Inserted[i].Value;
            return null;
        }
        // A media-store row's stream writes the device's file of its name in its folder (Pictures, Movies, Music).
        static System.IO.Stream MediaFile(ContentValues row)
        {
            var folder = Android.OS.Environment.GetExternalStoragePublicDirectory((string)row.Get("relative_path")).AbsolutePath;
            System.IO.Directory.CreateDirectory(folder);
            return System.IO.File.Create(System.IO.Path.Combine(folder, (string)row.Get("_display_name")));
        }
    }

    public interface ISharedPreferences : IJavaObject
    {
        bool Contains(string key);
        ISharedPreferencesEditor Edit();
        IDictionary<string, object> All { get; }
        bool GetBoolean(string key, bool defValue);
        float GetFloat(string key, float defValue);
        int GetInt(string key, int defValue);
        long GetLong(string key, long defValue);
        string GetString(string key, string defValue);
        ICollection<string> GetStringSet(string key, ICollection<string> defValues);
        void RegisterOnSharedPreferenceChangeListener(ISharedPreferencesOnSharedPreferenceChangeListener listener);
        void UnregisterOnSharedPreferenceChangeListener(ISharedPreferencesOnSharedPreferenceChangeListener listener);
    }

    public interface ISharedPreferencesEditor : IJavaObject
    {
        void Apply();
        ISharedPreferencesEditor Clear();
        bool Commit();
        ISharedPreferencesEditor PutBoolean(string key, bool value);
        ISharedPreferencesEditor PutFloat(string key, float value);
        ISharedPreferencesEditor PutInt(string key, int value);
        ISharedPreferencesEditor PutLong(string key, long value);
        ISharedPreferencesEditor PutString(string key, string value);
        ISharedPreferencesEditor PutStringSet(string key, ICollection<string> values);
        ISharedPreferencesEditor Remove(string key);
    }

    public interface ISharedPreferencesOnSharedPreferenceChangeListener : IJavaObject
    {
        void OnSharedPreferenceChanged(ISharedPreferences sharedPreferences, string key);
    }

    // In-memory preferences, as Context.GetSharedPreferences gives them here.
    sealed class SharedPreferences : Java.Lang.Object, ISharedPreferences
    {
        readonly Dictionary<string, object> values = new Dictionary<string, object>();
        readonly List<ISharedPreferencesOnSharedPreferenceChangeListener> listeners = new List<ISharedPreferencesOnSharedPreferenceChangeListener>();
        public IDictionary<string, object> All => new Dictionary<string, object>(values);
        public bool Contains(string key) => values.ContainsKey(key);
        public ISharedPreferencesEditor Edit() => new Editor(this);
        T Get<T>(string key, T def) => values.TryGetValue(key, out var v) && v is T t ? t : def;
        public bool GetBoolean(string key, bool defValue) => Get(key, defValue);
        public float GetFloat(string key, float defValue) => Get(key, defValue);
        public int GetInt(string key, int defValue) => Get(key, defValue);
        public long GetLong(string key, long defValue) => Get(key, defValue);
        public string GetString(string key, string defValue) => Get(key, defValue);
        public ICollection<string> GetStringSet(string key, ICollection<string> defValues) => Get(key, defValues);
        public void RegisterOnSharedPreferenceChangeListener(ISharedPreferencesOnSharedPreferenceChangeListener listener) => listeners.Add(listener);
        public void UnregisterOnSharedPreferenceChangeListener(ISharedPreferencesOnSharedPreferenceChangeListener listener) => listeners.Remove(listener);

        sealed class Editor : Java.Lang.Object, ISharedPreferencesEditor
        {
            readonly SharedPreferences owner;
            readonly Dictionary<string, object> changes = new Dictionary<string, object>();
            bool clear;
            public Editor(SharedPreferences owner) { this.owner = owner; }
            ISharedPreferencesEditor Put(string key, object value) { changes[key] = value; return this; }
            public void Apply() => Commit();
            public ISharedPreferencesEditor Clear() { clear = true; return this; }
            public bool Commit()
            {
                if (clear) owner.values.Clear();
                foreach (var c in changes)
                {
                    if (c.Value == null) owner.values.Remove(c.Key); else owner.values[c.Key] = c.Value;
                    foreach (var l in owner.listeners.ToArray()) l.OnSharedPreferenceChanged(owner, c.Key);
                }
                return true;
            }
            public ISharedPreferencesEditor PutBoolean(string key, bool value) => Put(key, value);
            public ISharedPreferencesEditor PutFloat(string key, float value) => Put(key, value);
            public ISharedPreferencesEditor PutInt(string key, int value) => Put(key, value);
            public ISharedPreferencesEditor PutLong(string key, long value) => Put(key, value);
            public ISharedPreferencesEditor PutString(string key, string value) => Put(key, value);
            public ISharedPreferencesEditor PutStringSet(string key, ICollection<string> values) => Put(key, values);
            public ISharedPreferencesEditor Remove(string key) => Put(key, null);
        }
    }
}

namespace Android.Content.PM
{
    public enum ScreenOrientation { Unspecified = -1, Landscape = 0, Portrait = 1, User = 2, Behind = 3, Sensor = 4, FullSensor = 10 }

    [Flags]
    public enum ConfigChanges { Orientation = 0x80, ScreenSize = 0x400, Keyboard = 0x10 }

    public enum LaunchMode { Multiple = 0, SingleTop = 1, SingleTask = 2 }

    [Flags]
    public enum ForegroundService { TypeLocation = 8 }

    public enum Permission { Denied = -1, Granted = 0 }

    // Only the app itself is installed here.
    public class PackageManager : Java.Lang.Object
    {
        public PackageInfo GetPackageInfo(string packageName, Android.Content.PM.PackageInfoFlags flags) => GetPackageInfo(packageName, PackageInfoFlags.Of((long)flags));
        public PackageInfo GetPackageInfo(string packageName, PackageInfoFlags flags)
            => packageName == Android.App.Application.Context?.PackageName ? new PackageInfo() : throw new NameNotFoundException();
        public ResolveInfo ResolveActivity(Intent intent, Android.Content.PM.PackageInfoFlags flags) => null;
        public const string FeatureCameraFlash = "android.hardware.camera.flash";
        // Features of the device, as the host sets them.
        public static HashSet<string> Features { get; } = new HashSet<string>();
        public bool HasSystemFeature(string name) => Features.Contains(name);
        public ResolveInfo ResolveActivity(Intent intent, ResolveInfoFlags flags) => null;

        public sealed class PackageInfoFlags : Java.Lang.Object
        {
            public long Value { get; private set; }
            public static PackageInfoFlags Of(long value) => new PackageInfoFlags { Value = value };
        }

        public sealed class ResolveInfoFlags : Java.Lang.Object
        {
            public long Value { get; private set; }
            public static ResolveInfoFlags Of(long value) => new ResolveInfoFlags { Value = value };
        }

        public class NameNotFoundException : Java.Lang.Exception { }
    }

    public class ResolveInfo : Java.Lang.Object { }

    // A shortcut holds what its builder set. A user's tap on it, pinned on the home screen, starts its intent through the host.
    public class ShortcutInfo : Java.Lang.Object
    {
        public string Id { get; private set; }
        public string ShortLabel { get; private set; }
        public Intent Intent { get; private set; }
        public Android.Graphics.Drawables.Icon Icon { get; private set; }
        public bool PerformClick() => Android.App.Host.StartActivity(Intent, null);

        public class Builder : Java.Lang.Object
        {
            readonly ShortcutInfo info = new ShortcutInfo();
            public Builder(Context context, string id) { info.Id = id; }
            public Builder SetIntent(Intent intent) { info.Intent = intent; return this; }
            public Builder SetShortLabel(string shortLabel) { info.ShortLabel = shortLabel; return this; }
            public Builder SetLongLabel(string longLabel) => this;
            public Builder SetIcon(Android.Graphics.Drawables.Icon icon) { info.Icon = icon; return this; }
            public ShortcutInfo Build() => info;
        }
    }

    // The launcher keeps the shortcuts pinned to the home screen.
    public class ShortcutManager : Java.Lang.Object
    {
        public static List<ShortcutInfo> Pinned { get; } = new List<ShortcutInfo>();
        public bool IsRequestPinShortcutSupported => true;
        public bool RequestPinShortcut(ShortcutInfo shortcut, Android.Content.IntentSender resultIntent) { lock (Pinned) Pinned.Add(shortcut); return true; }
    }

    [Flags]
    public enum PackageInfoFlags { Activities = 1, MatchDefaultOnly = 0x10000 }

    public class PackageInfo : Java.Lang.Object
    {
    }
}

namespace Android.Content.Res
{
    public enum Orientation { Undefined = 0, Portrait = 1, Landscape = 2, Square = 3 }

    public class Configuration : Java.Lang.Object
    {
        public Orientation Orientation { get; set; } = Orientation.Portrait;
    }

    public class ColorStateList : Java.Lang.Object
    {
        public static ColorStateList ValueOf(Android.Graphics.Color color) => new ColorStateList();
    }

    public class Resources : Java.Lang.Object
    {
        // Strings by resource id, as the host loads them from the app's resources.
        public static Dictionary<int, string> Strings { get; } = new Dictionary<int, string>();
        // Colours by resource id, as the host loads them from the app's resources.
        public static Dictionary<int, int> Colors { get; } = new Dictionary<int, int>();

        public Configuration Configuration { get; } = new Configuration();

        // Theme attributes are not resolved here.
        public class Theme : Java.Lang.Object
        {
            public bool ResolveAttribute(int resid, Android.Util.TypedValue outValue, bool resolveRefs) => false;
        }

        // Dimensions by resource id, as the host loads them; resources looked up by name are not found here.
        public static Dictionary<int, int> Dimensions { get; } = new Dictionary<int, int>();
        public int GetDimensionPixelSize(int id) => Dimensions.TryGetValue(id, out var d) ? d : 0;
        public int GetIdentifier(string name, string defType, string defPackage) => 0;
        // Raw resources by id, as the host loads them; an unknown one reads as empty.
        public static Dictionary<int, byte[]> Raw { get; } = new Dictionary<int, byte[]>();
        public System.IO.Stream OpenRawResource(int id) => new System.IO.MemoryStream(Raw.TryGetValue(id, out var b) ? b : new byte[0], false);
        public Android.Util.DisplayMetrics DisplayMetrics { get; } = new Android.Util.DisplayMetrics();
        public string GetString(int id) => Strings.TryGetValue(id, out var s) ? s : string.Empty;
    }
}
