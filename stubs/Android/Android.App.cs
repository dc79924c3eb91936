// Stand-in for Android.App (android.app) of Mono.Android.
using System;
using System.Collections.Generic;
using Android.Content;
using Android.OS;
using Android.Runtime;
using Android.Views;

namespace Android.App
{
    public class Fragment : Java.Lang.Object
    {
        public Fragment() { }
        protected Fragment(IntPtr javaReference, JniHandleOwnership transfer) : base(javaReference, transfer) { }
        public Activity Activity { get; set; }
        internal View View { get; set; }
        // A library fragment's Java class (a binding's) runs its own lifecycle bodies.
        public virtual void OnCreate(Bundle savedInstanceState) => Java.Interop.JavaVM.Super(this, "onCreate", savedInstanceState);
        public virtual View OnCreateView(LayoutInflater inflater, ViewGroup container, Bundle savedInstanceState)
            => (View)Java.Interop.JavaVM.Super(this, "onCreateView", inflater, container, savedInstanceState);
        public virtual void OnViewCreated(View view, Bundle savedInstanceState) => Java.Interop.JavaVM.Super(this, "onViewCreated", view, savedInstanceState);
    }

    // Holds the platform fragments that were put in; once its activity has started each one is created and its view
    // (OnCreateView with the container found by id) put into the container.
    public class FragmentManager : Java.Lang.Object
    {
        readonly Activity activity;
        bool started;
        internal FragmentManager(Activity activity) { this.activity = activity; }
        public List<Fragment> Fragments { get; } = new List<Fragment>();
        readonly Dictionary<Fragment, int> containers = new Dictionary<Fragment, int>();
        readonly HashSet<Fragment> created = new HashSet<Fragment>();
        public FragmentTransaction BeginTransaction() => new FragmentTransaction(this);

        internal void Replace(int containerViewId, Fragment fragment)
        {
            foreach (var old in Fragments.ToArray())
                if (containers[old] == containerViewId) { Fragments.Remove(old); created.Remove(old); if (old.View?.Parent is ViewGroup p) p.RemoveView(old.View); }
            containers[fragment] = containerViewId;
            fragment.Activity = activity;
            Fragments.Add(fragment);
            if (started) Create(fragment);
        }

        internal void Start() { started = true; foreach (var f in Fragments.ToArray()) Create(f); }

        void Create(Fragment f)
        {
            if (!created.Add(f)) return;
            f.OnCreate(null);
            var container = activity.FindViewById(containers[f]) as ViewGroup;
            f.View = f.OnCreateView(LayoutInflater.From(activity), container, null);
            if (f.View == null) return;
            if (container != null && f.View.Parent == null) container.AddView(f.View);
            f.OnViewCreated(f.View, null);
        }
    }

    public class FragmentTransaction : Java.Lang.Object
    {
        readonly FragmentManager manager;
        readonly List<(int id, Fragment fragment)> replaced = new List<(int, Fragment)>();
        internal FragmentTransaction(FragmentManager manager) { this.manager = manager; }
        public FragmentTransaction Replace(int containerViewId, Fragment fragment) { replaced.Add((containerViewId, fragment)); return this; }
        public int Commit() { foreach (var (id, f) in replaced) manager.Replace(id, f); return 0; }
    }

    // A dialog holds its content view and whether it is shown.
    public class Dialog : Java.Lang.Object, Android.Content.IDialogInterface
    {
        public Dialog() { }
        public Dialog(Context context) { Context = context; }
        public Dialog(Context context, int themeResId) { Context = context; }
        protected Dialog(IntPtr javaReference, JniHandleOwnership transfer) : base(javaReference, transfer) { }
        protected Dialog(Context context, bool cancelable, EventHandler cancelHandler) { Context = context; }
        protected Dialog(Context context, bool cancelable, Android.Content.IDialogInterfaceOnCancelListener cancelListener) { Context = context; }
        public Context Context { get; }
        public Window Window { get; } = new Window();
        public View ContentView { get; private set; }
        public bool IsShowing { get; private set; }
        public bool RequestWindowFeature(int featureId) => Window.RequestFeature((WindowFeatures)featureId);
        public void SetContentView(int layoutResID) => ContentView = Activity.Inflate?.Invoke(Context, layoutResID);
        public void SetContentView(View view) => ContentView = view;
        public T FindViewById<T>(int id) where T : View => ContentView?.FindViewById(id) as T;
        // The dialogs shown, in order, for the host or a test to answer (a copy: the main thread adds to it while a test reads it).
        static readonly List<Dialog> shown = new List<Dialog>();
        public static IReadOnlyList<Dialog> Shown { get { lock (shown) return shown.ToArray(); } }
        public void Show() { IsShowing = true; lock (shown) shown.Add(this); }
        public void Dismiss() => IsShowing = false;
    }

    public enum Result { Canceled = 0, Ok = -1 }

    public class Application : ContextWrapper
    {
        // The running application; the host (or a test) sets it by creating one.
        public static Context Context { get; set; }

        readonly List<IActivityLifecycleCallbacks> callbacks = new List<IActivityLifecycleCallbacks>();
        internal List<IActivityLifecycleCallbacks> Callbacks => callbacks;

        public Application() { Context ??= this; LayoutXml.Load(this); }
        protected Application(IntPtr javaReference, JniHandleOwnership transfer) : base(javaReference, transfer) { Context ??= this; LayoutXml.Load(this); }

        public virtual void OnCreate() { }
        public virtual void OnTerminate() { }

        public void RegisterActivityLifecycleCallbacks(IActivityLifecycleCallbacks callback) => callbacks.Add(callback);

        public interface IActivityLifecycleCallbacks : IJavaObject
        {
            void OnActivityCreated(Activity activity, Bundle savedInstanceState);
            void OnActivityDestroyed(Activity activity);
            void OnActivityPaused(Activity activity);
            void OnActivityResumed(Activity activity);
            void OnActivitySaveInstanceState(Activity activity, Bundle outState);
            void OnActivityStarted(Activity activity);
            void OnActivityStopped(Activity activity);
        }
    }

    public partial class Activity : ContextThemeWrapper
    {
        public Activity() { }
        protected Activity(IntPtr javaReference, JniHandleOwnership transfer) : base(javaReference, transfer) { }

        public Intent Intent { get; set; } = new Intent();
        public Window Window { get; } = new Window();

        protected virtual void OnCreate(Bundle savedInstanceState) { }
        protected virtual void OnStart() { FragmentManager.Start(); }
        protected virtual void OnResume() { }
        protected virtual void OnPause() { }
        protected virtual void OnStop() { }
        protected virtual void OnDestroy() { }
        protected virtual void OnNewIntent(Intent intent) { }
        protected virtual void OnActivityResult(int requestCode, Result resultCode, Intent data) { }
        protected virtual void OnRestart() { }
        protected virtual void OnSaveInstanceState(Bundle outState) { }
        public virtual bool OnOptionsItemSelected(IMenuItem item) => false;
        public virtual bool OnCreateOptionsMenu(IMenu menu) => true;
        public virtual bool OnPrepareOptionsMenu(IMenu menu) => true;
        public virtual void OnRequestPermissionsResult(int requestCode, string[] permissions, Android.Content.PM.Permission[] grantResults) { }
        public virtual void OnConfigurationChanged(Android.Content.Res.Configuration newConfig) { }
        public virtual bool OnKeyUp(Keycode keyCode, KeyEvent e) => false;
        public virtual bool OnKeyDown(Keycode keyCode, KeyEvent e) => false;
        public virtual void Finish() => Host.Finished(this);
        // The system's back press: the activity finishes.
        public virtual void OnBackPressed() => Finish();
        public void SetResult(Result resultCode) => KeepResult(resultCode, null);
        public void SetResult(Result resultCode, Intent data) => KeepResult(resultCode, data);

        // The content view; layouts set by id are built by the host's inflater when it has one.
        public View ContentView { get; private set; }
        public static Func<Context, int, View> Inflate { get; set; } = LayoutXml.Inflate;
        public virtual void SetContentView(View view) { ContentView = view; }
        public virtual void SetContentView(int layoutResID) { ContentView = Inflate?.Invoke(this, layoutResID); }
        public View FindViewById(int id) => ContentView?.FindViewById(id);
        public T FindViewById<T>(int id) where T : View => FindViewById(id) as T;
        public ActivityManager.TaskDescription TaskDescription { get; private set; }
        public Android.Content.PM.ScreenOrientation RequestedOrientation { get; set; }
        public string LocalClassName => GetType().FullName;
        public ComponentName ComponentName => new ComponentName(this, GetType());
        public string Title { get; set; }
        public bool ShowWhenLocked { get; private set; }
        public bool TurnScreenOn { get; private set; }
        public void SetShowWhenLocked(bool showWhenLocked) => ShowWhenLocked = showWhenLocked;
        public void SetTurnScreenOn(bool turnScreenOn) => TurnScreenOn = turnScreenOn;
        public void FinishAndRemoveTask() => Finish();
        public int ThemeResId { get; private set; }
        public override void SetTheme(int resid) => ThemeResId = resid;
        public View CurrentFocus => FindFocus(ContentView);
        static View FindFocus(View v) => v == null ? null : v.HasFocus ? v : (v as ViewGroup)?.FindChild(FindFocus);
        public virtual MenuInflater MenuInflater { get; } = new MenuInflater();
        FragmentManager fragmentManager;
        public FragmentManager FragmentManager => fragmentManager ??= new FragmentManager(this);
        public void SetTaskDescription(ActivityManager.TaskDescription taskDescription) => TaskDescription = taskDescription;
        protected virtual void OnPostCreate(Bundle savedInstanceState) { }
        public virtual void StartActivityForResult(Intent intent, int requestCode) { lock (Started) Started.Add(intent); Host.StartActivity(intent, requestCode < 0 ? null : (result, data) => PerformResult(requestCode, result, data)); }
        public void StartActivityForResult(Type activityType, int requestCode) => StartActivityForResult(new Intent(this, activityType), requestCode);
    }

    public partial class ActivityManager : Java.Lang.Object
    {
        // Services of the app that run, as started through Context.StartService.
        public IList<RunningServiceInfo> GetRunningServices(int maxNum)
        {
            var result = new List<RunningServiceInfo>();
            lock (Context.Started)
                foreach (var intent in Context.Started)
                    if (intent.Component != null) result.Add(new RunningServiceInfo { Service = intent.Component });
            return result;
        }

        public class RunningServiceInfo : Java.Lang.Object
        {
            public ComponentName Service { get; set; }
            public bool Foreground { get; set; }
            public bool Started { get; set; } = true;
        }

        public class TaskDescription : Java.Lang.Object
        {
            public TaskDescription(string label, Android.Graphics.Bitmap icon, int colorPrimary) { Label = label; PrimaryColor = colorPrimary; }
            public string Label { get; }
            public int PrimaryColor { get; }
        }
    }

    public partial class Service : ContextWrapper
    {
        public Service() { }
        protected Service(IntPtr javaReference, JniHandleOwnership transfer) : base(javaReference, transfer) { }

        public virtual void OnCreate() { }
        public virtual void OnDestroy() { }
        public virtual void OnLowMemory() { }
        public virtual void OnTaskRemoved(Intent rootIntent) { }
        public void StartForeground(int id, Notification notification) { }
        public void StartForeground(int id, Notification notification, Android.Content.PM.ForegroundService foregroundServiceType) { }
        public void StopForeground(StopForegroundFlags flags) { }
        public virtual IBinder OnBind(Intent intent) => null;
        public virtual StartCommandResult OnStartCommand(Intent intent, StartCommandFlags flags, int startId) => StartCommandResult.Sticky;
        public void StopSelf() => Host.Stopped(this);
    }

    [Flags]
    public enum StopForegroundFlags { Remove = 1, Detach = 2 }

    public enum StartCommandResult { Sticky = 1, NotSticky = 2 }

    [Flags]
    public enum StartCommandFlags { Retry = 2 }

    // A notification holds what its builder set.
    public class Notification : Java.Lang.Object
    {
        public const string CATEGORY_SERVICE = "service";
        public const int DEFAULT_LIGHTS = 4, DEFAULT_VIBRATE = 2;
        public const int PRIORITY_HIGH = 1;
        public const int VISIBILITY_SECRET = -1;
        public string ChannelId { get; set; }
        public string Title { get; set; }
        public string Text { get; set; }
        public int Icon { get; set; }
        public string Category { get; set; }
        public int Priority { get; set; }
        public int Visibility { get; set; }
        public int Defaults { get; set; }
        public Android.Net.Uri Sound { get; set; }
        public int Number { get; set; }
        public long When { get; set; }
        public int Progress { get; set; }
        public Java.Lang.Object Style { get; set; }
        public List<Java.Lang.Object> Actions { get; } = new List<Java.Lang.Object>();
        public PendingIntent ContentIntent { get; set; }
        public bool AutoCancel { get; set; }
    }

    public class NotificationChannel : Java.Lang.Object
    {
        public NotificationChannel(string id, Java.Lang.ICharSequence name, NotificationImportance importance)
        {
            Id = id; Importance = importance;
        }
        public NotificationChannel(string id, string name, NotificationImportance importance)
        {
            Id = id; Importance = importance;
        }
        public string Id { get; }
        public NotificationImportance Importance { get; set; }
        public string Description { get; set; }
        public NotificationVisibility LockscreenVisibility { get; set; }
        public bool Lights { get; private set; }
        public bool Vibration { get; private set; }
        public Android.Net.Uri Sound { get; private set; }
        public void SetShowBadge(bool showBadge) { }
        public void EnableLights(bool lights) => Lights = lights;
        public void EnableVibration(bool vibration) => Vibration = vibration;
        public void SetSound(Android.Net.Uri sound, Android.Media.AudioAttributes audioAttributes) => Sound = sound;
    }

    public enum NotificationImportance { Unspecified = -1000, None = 0, Min = 1, Low = 2, Default = 3, High = 4, Max = 5 }
    public enum NotificationPriority { Min = -2, Low = -1, Default = 0, High = 1, Max = 2 }
    public enum NotificationVisibility { Secret = -1, Private = 0, Public = 1 }

    // Holds the notification channels.
    public class NotificationManager : Java.Lang.Object
    {
        readonly List<NotificationChannel> channels = new List<NotificationChannel>();
        public IList<NotificationChannel> NotificationChannels => channels.ToArray();
        public void CreateNotificationChannel(NotificationChannel channel) { channels.RemoveAll(c => c.Id == channel.Id); channels.Add(channel); }
        public void DeleteNotificationChannel(string channelId) => channels.RemoveAll(c => c.Id == channelId);
    }

    // Sending a pending intent starts its activity, or hands its broadcast to the app's receiver, through the host.
    public sealed class PendingIntent : Java.Lang.Object
    {
        public Intent Intent { get; private set; }
        bool broadcast;
        public static PendingIntent GetActivity(Context context, int requestCode, Intent intent, PendingIntentFlags flags) => new PendingIntent { Intent = intent };
        public bool Send()
        {
            if (!broadcast) return Host.StartActivity(Intent, null);
            Host.SendBroadcast(Intent);
            return true;
        }

        // As in Android, a broadcast of the same request code, action and target is the same pending intent, now with this intent.
        static readonly List<(int requestCode, PendingIntent pending)> broadcasts = new List<(int, PendingIntent)>();
        public static PendingIntent GetBroadcast(Context context, int requestCode, Intent intent, PendingIntentFlags flags)
        {
            lock (broadcasts)
            {
                var (_, pending) = broadcasts.Find(b => b.requestCode == requestCode && b.pending.Intent.Action == intent.Action && b.pending.Intent.Component?.ClassName == intent.Component?.ClassName);
                if (pending == null) broadcasts.Add((requestCode, pending = new PendingIntent { broadcast = true }));
                pending.Intent = intent;
                return pending;
            }
        }
    }

    [Flags]
    public enum PendingIntentFlags { UpdateCurrent = 0x08000000, Immutable = 0x04000000, Mutable = 0x02000000 }

    [AttributeUsage(AttributeTargets.Class)]
    public sealed class ActivityAttribute : Attribute
    {
        public string Label { get; set; }
        public bool MainLauncher { get; set; }
        public bool Exported { get; set; }
        public string Theme { get; set; }
        public Android.Content.PM.ScreenOrientation ScreenOrientation { get; set; }
        public Android.Content.PM.ConfigChanges ConfigurationChanges { get; set; }
        public Android.Content.PM.LaunchMode LaunchMode { get; set; }
        public bool TurnScreenOn { get; set; }
        public bool ShowWhenLocked { get; set; }
        public bool ShowForAllUsers { get; set; }
        public bool ExcludeFromRecents { get; set; }
        public Type ParentActivity { get; set; }
        public bool NoHistory { get; set; }
        public string Name { get; set; }
    }

    [AttributeUsage(AttributeTargets.Class, AllowMultiple = true)]
    public sealed class IntentFilterAttribute : Attribute
    {
        public IntentFilterAttribute(string[] actions) { Actions = actions; }
        public string[] Actions { get; }
        public string[] Categories { get; set; }
        public string DataScheme { get; set; }
        public string DataHost { get; set; }
        public string DataPathPrefix { get; set; }
        public string DataMimeType { get; set; }
        public bool AutoVerify { get; set; }
        public int Priority { get; set; }
    }

    [AttributeUsage(AttributeTargets.Class)]
    public sealed class ServiceAttribute : Attribute
    {
        public string Name { get; set; }
        public bool Exported { get; set; }
        public bool Enabled { get; set; }
        public Android.Content.PM.ForegroundService ForegroundServiceType { get; set; }
    }
}

namespace Android.App
{
    // A date dialog holds the date it shows.
    public class DatePickerDialog : Dialog
    {
        public DatePickerDialog(Context context, IOnDateSetListener listener, int year, int month, int dayOfMonth) : base(context) { Year = year; Month = month; DayOfMonth = dayOfMonth; }
        public DatePickerDialog(Context context, int themeResId, IOnDateSetListener listener, int year, int monthOfYear, int dayOfMonth) : this(context, listener, year, monthOfYear, dayOfMonth) { }
        public int Year { get; }
        public int Month { get; }
        public int DayOfMonth { get; }
        public interface IOnDateSetListener : IJavaObject { }
    }

    // Holds the alarms set, by their pending intent; the host fires each at its time.
    public class AlarmManager : Java.Lang.Object
    {
        public Dictionary<PendingIntent, long> Alarms { get; } = new Dictionary<PendingIntent, long>();
        public void SetExactAndAllowWhileIdle(AlarmType type, long triggerAtMillis, PendingIntent operation) { lock (Alarms) Alarms[operation] = triggerAtMillis; Host.SetAlarm(this, operation, triggerAtMillis); }
        public void Cancel(PendingIntent operation) { lock (Alarms) Alarms.Remove(operation); }
    }

    public enum AlarmType { Rtc = 1, RtcWakeup = 0 }

    public class KeyguardManager : Java.Lang.Object
    {
        public bool Locked { get; set; }
        public bool InKeyguardRestrictedInputMode() => Locked;
        public void RequestDismissKeyguard(Activity activity, KeyguardDismissCallback callback) => Locked = false;

        public abstract class KeyguardDismissCallback : Java.Lang.Object { }
    }

    public class SearchableInfo : Java.Lang.Object { }

    public class SearchManager : Java.Lang.Object
    {
        public SearchableInfo GetSearchableInfo(ComponentName componentName) => new SearchableInfo();
    }

    [AttributeUsage(AttributeTargets.Class | AttributeTargets.Assembly, AllowMultiple = true)]
    public sealed class MetaDataAttribute : Attribute
    {
        public MetaDataAttribute(string name) { Name = name; }
        public string Name { get; }
        public string Value { get; set; }
        public string Resource { get; set; }
    }
}

namespace Android.App
{
    // For the main screen's warnings: whether the system restricts the app in the background, as the host sets it.
    public partial class ActivityManager
    {
        public bool IsBackgroundRestricted { get; set; }
    }
}
