// Stand-in for the Android system's part in running an app: it creates the Application named in the app, starts the
// launcher, and runs each activity and service that the app starts (by class, or by an intent filter's action) through
// their lifecycles, on one main thread, as Android's activity manager does; results come back to the starter.
using System;
using System.Collections.Concurrent;
using System.Collections.Generic;
using System.Linq;
using System.Reflection;
using System.Threading;
using Android.Content;
using Android.OS;
using Android.Runtime;
using Android.Views;

namespace Android.App
{
    public static class Host
    {
        const BindingFlags Any = BindingFlags.Public | BindingFlags.NonPublic | BindingFlags.Instance;
        static BlockingCollection<Action> queue;
        static Thread main;
        static Assembly appAssembly;
        // What the message that runs now posts for right after it (a redraw's work, as the options menu's re-creation).
        static readonly Queue<Action> next = new Queue<Action>();
        static readonly List<Activity> stack = new List<Activity>();
        static readonly Dictionary<Type, Service> services = new Dictionary<Type, Service>();

        // Errors thrown on the main thread, and each step taken ("MainActivity resumed"), in order.
        public static List<Exception> Errors { get; } = new List<Exception>();
        public static event Action<string> Step;
        public static Application Application { get; private set; }

        // The activities that run, the last one on top.
        public static Activity[] Activities { get { lock (stack) return stack.ToArray(); } }
        public static Activity Top => Activities.LastOrDefault();
        public static Service[] Services { get { lock (services) return services.Values.ToArray(); } }

        // Starts the app of the assembly as the launcher does: its Application's OnCreate, then the MAIN/LAUNCHER activity.
        public static Application Start(Assembly app, Intent launch = null)
        {
            Stop();
            appAssembly = app;
            queue = new BlockingCollection<Action>();
            main = new Thread(() =>
            {
                foreach (var action in queue.GetConsumingEnumerable())
                    for (Run(action); next.Count > 0;) Run(next.Dequeue());
            }) { IsBackground = true, Name = "main" };
            main.Start();
            var type = app.GetTypes().Single(t => t.IsSubclassOf(typeof(Application)));
            Post(() =>
            {
                Application = (Application)Activator.CreateInstance(type, Any, null, new object[] { IntPtr.Zero, JniHandleOwnership.DoNotTransfer }, null);
                Android.App.Application.Context = Application;
                Application.OnCreate();
                Report($"{type.Name} created");
            });
            var launcher = app.GetTypes().Single(t => t.GetCustomAttribute<ActivityAttribute>()?.MainLauncher == true);
            StartActivity(launch ?? new Intent(Intent.ActionMain) { Component = new ComponentName("", launcher.FullName) }, null);
            Idle();
            return Application;
        }

        // Ends every activity and service of a previous start, as when the process is killed.
        public static void Stop()
        {
            if (queue == null) return;
            foreach (var activity in Activities) Post(() => activity.PerformDestroy());
            foreach (var service in Services) Post(service.OnDestroy);
            Idle();
            queue.CompleteAdding();
            main.Join();
            lock (stack) stack.Clear();
            lock (services) services.Clear();
            lock (Context.Started) Context.Started.Clear();
            next.Clear();
            queue = null;
        }

        // Runs the action on the main thread, after what is queued before it.
        public static void Post(Action action)
        {
            var q = queue;
            if (q == null || Thread.CurrentThread == main) Run(action);
            else Add(q, action);
        }

        // On the main thread, runs the action once the message that runs now is done, before the next one.
        internal static void PostNext(Action action)
        {
            if (Thread.CurrentThread == main) next.Enqueue(action);
            else Post(action);
        }

        // What is posted while the app stops is dropped, as Android drops it with the process.
        static bool Add(BlockingCollection<Action> q, Action action)
        {
            try { q.Add(action); return true; }
            catch (InvalidOperationException) { return false; }
        }

        // Waits until the main thread has run all that was queued (20 s at most).
        public static bool Idle()
        {
            var q = queue;
            if (q == null || Thread.CurrentThread == main) return true;
            using var done = new ManualResetEventSlim();
            return Add(q, done.Set) && done.Wait(20000);
        }

        // Waits until an activity of type T (that matches) runs on top and is resumed, and gives it (null after 20 s).
        public static T WaitFor<T>(Func<T, bool> match = null) where T : Activity
        {
            for (int i = 0; i < 200; i++)
            {
                Idle();
                if (Top is T top && top.Resumed && (match?.Invoke(top) ?? true)) return top;
                Thread.Sleep(100);
            }
            return null;
        }

        static void Run(Action action)
        {
            try { action(); }
            catch (Exception e) { lock (Errors) Errors.Add(e); Report("error: " + e); }
        }

        static void Report(string step) => Step?.Invoke(step);

        // The class an intent names, or the activity whose intent filter takes its action, its categories (an activity's with
        // DEFAULT, as a link tapped in a browser carries BROWSABLE), its data (scheme, host, path prefix) and its type, where the
        // filter names one (any with "*/*").
        internal static Type Resolve(Intent intent, Type kind, bool needsDefault = true)
        {
            var types = (appAssembly?.GetTypes() ?? new Type[0]).Concat(AppDomain.CurrentDomain.GetAssemblies().SelectMany(a => a.GetTypes())).Where(t => t.IsSubclassOf(kind) && !t.IsAbstract);
            if (intent.Component != null)
                return types.FirstOrDefault(t => t.FullName == intent.Component.ClassName || t.Name == intent.Component.ClassName);
            var categories = needsDefault ? intent.Categories.Append(Intent.CategoryDefault) : intent.Categories;
            return types.FirstOrDefault(t => t.GetCustomAttributes<IntentFilterAttribute>().Any(f => f.Actions.Contains(intent.Action)
                && categories.All(c => f.Categories?.Contains(c) ?? false)
                && (f.DataScheme == null ? intent.Data == null : intent.Data?.Scheme == f.DataScheme
                    && (f.DataHost == null || intent.Data.Host == f.DataHost) && (f.DataPathPrefix == null || (intent.Data.Path ?? "").StartsWith(f.DataPathPrefix)))
                && (f.DataMimeType == null || intent.Type != null && (f.DataMimeType == "*/*" || f.DataMimeType == intent.Type))));
        }

        // Starts an activity; its result (if one is asked for) goes to the callback when it finishes, as Android hands it to
        // the activity, fragment or library that started it for a result.
        public static bool StartActivityForResult(Intent intent, Action<Result, Intent> result) => StartActivity(intent, result);

        internal static bool StartActivity(Intent intent, Action<Result, Intent> resultTo)
        {
            if (queue == null || Resolve(intent, typeof(Activity)) is not Type type) return false;
            intent.MigrateExtraStreamToClipData();
            Post(() =>
            {
                // ClearTop ends the activities above an instance that runs; a single-top one takes the intent, another is made anew.
                if (intent.Flags.HasFlag(ActivityFlags.ClearTop) && Activities.LastOrDefault(a => a.GetType() == type) is Activity existing)
                {
                    foreach (var above in Activities.SkipWhile(a => a != existing).Skip(1).Reverse()) above.PerformDestroy();
                    if (intent.Flags.HasFlag(ActivityFlags.SingleTop) || (type.GetCustomAttribute<ActivityAttribute>()?.LaunchMode ?? Android.Content.PM.LaunchMode.Multiple) != Android.Content.PM.LaunchMode.Multiple)
                    {
                        existing.PerformNewIntent(intent);
                        return;
                    }
                    existing.PerformDestroy();
                }
                var activity = (Activity)Activator.CreateInstance(type, true);
                activity.Intent = intent;
                activity.ResultTo = resultTo;
                var below = Top;
                below?.PerformPause();
                lock (stack) stack.Add(activity);
                activity.PerformCreate();
                Report($"{type.Name} resumed");
                below?.PerformStop();
            });
            return true;
        }

        // A finished activity leaves the stack; its result goes to its starter, and the one below comes back.
        internal static void Finished(Activity activity)
        {
            if (queue == null) return;
            Post(() =>
            {
                lock (stack) if (!stack.Contains(activity)) return;
                bool wasTop = Top == activity;
                activity.PerformDestroy();
                Report($"{activity.GetType().Name} finished");
                activity.ResultTo?.Invoke(activity.ResultCode, activity.ResultData);
                if (wasTop) Top?.PerformRestart();
            });
        }

        internal static bool StartService(Intent intent)
        {
            if (queue == null || Resolve(intent, typeof(Service)) is not Type type) return false;
            Post(() =>
            {
                Service service;
                lock (services)
                    if (!services.TryGetValue(type, out service))
                        services[type] = service = (Service)Activator.CreateInstance(type, true);
                if (!service.Created) { service.Created = true; service.OnCreate(); Report($"{type.Name} created"); }
                service.OnStartCommand(intent, 0, 1);
            });
            return true;
        }

        internal static void Stopped(Service service)
        {
            if (queue == null) return;
            Post(() =>
            {
                lock (services) if (!services.Remove(service.GetType())) return;
                service.OnDestroy();
                lock (Context.Started) Context.Started.RemoveAll(i => Resolve(i, typeof(Service)) == service.GetType());
            });
        }

        // After its delay the action runs on the main thread; one that is due after the app stopped is dropped.
        internal static void PostDelayed(Action action, long delayMillis)
        {
            var q = queue;
            if (q != null) System.Threading.Tasks.Task.Delay(TimeSpan.FromMilliseconds(delayMillis)).ContinueWith(_ => { if (queue == q) Add(q, action); });
        }

        // At its time, an alarm that is still set sends its intent to the app's receiver.
        internal static void SetAlarm(AlarmManager manager, PendingIntent operation, long triggerAtMillis)
        {
            if (queue == null) return;
            var wait = Math.Max(0, triggerAtMillis - DateTimeOffset.UtcNow.ToUnixTimeMilliseconds());
            System.Threading.Tasks.Task.Delay(TimeSpan.FromMilliseconds(wait)).ContinueWith(_ =>
            {
                lock (manager.Alarms)
                    if (!manager.Alarms.TryGetValue(operation, out var at) || at != triggerAtMillis || !manager.Alarms.Remove(operation)) return;
                SendBroadcast(operation.Intent);
            });
        }

        // The receiver the intent names, or whose intent filter takes its action, gets it on the main thread.
        public static void SendBroadcast(Intent intent)
        {
            if (queue == null || Resolve(intent, typeof(BroadcastReceiver), false) is not Type type) return;
            Post(() => ((BroadcastReceiver)Activator.CreateInstance(type, true)).OnReceive(Application, intent));
        }

        static void Lifecycle(Action<Application.IActivityLifecycleCallbacks> call)
        {
            if (Application != null) foreach (var callback in Application.Callbacks.ToArray()) call(callback);
        }

        // The steps of an activity's lifecycle, in Android's order, with the Application's callbacks.
        internal static void Created(Activity a) => Lifecycle(c => c.OnActivityCreated(a, null));
        internal static void Started(Activity a) => Lifecycle(c => c.OnActivityStarted(a));
        internal static void Resumed(Activity a) => Lifecycle(c => c.OnActivityResumed(a));
        internal static void Paused(Activity a) => Lifecycle(c => c.OnActivityPaused(a));
        internal static void Stopped(Activity a) => Lifecycle(c => c.OnActivityStopped(a));
        internal static void Destroyed(Activity a) { lock (stack) stack.Remove(a); Lifecycle(c => c.OnActivityDestroyed(a)); }
    }

    public partial class Activity
    {
        internal Action<Result, Intent> ResultTo { get; set; }
        public Result ResultCode { get; private set; } = Result.Canceled;
        public Intent ResultData { get; private set; }
        public bool Resumed { get; private set; }
        bool stopped, destroyed;

        // The options menu, as the host made it when the activity started and again after each invalidation: the activity's
        // OnCreateOptionsMenu, then its fragments', then OnPrepareOptionsMenu. A tapped item (PerformIdentifierAction) goes to
        // OnOptionsItemSelected, then to the fragments'.
        public IMenu OptionsMenu => optionsMenu;
        Menu optionsMenu;
        bool menuInvalid;

        void CreateOptionsMenu()
        {
            optionsMenu ??= new Menu { Selected = item => OnOptionsItemSelected(item) || FragmentsItemSelected(item) };
            optionsMenu.Clear();
            if (OnCreateOptionsMenu(optionsMenu) | CreateFragmentsMenu(optionsMenu))
                OnPrepareOptionsMenu(optionsMenu);
        }

        internal virtual bool CreateFragmentsMenu(IMenu menu) => false;
        internal virtual bool FragmentsItemSelected(IMenuItem item) => false;

        // The menu is made anew once the message that runs now is done.
        public void InvalidateOptionsMenu()
        {
            if (optionsMenu == null || menuInvalid) return;
            menuInvalid = true;
            Host.PostNext(() => { menuInvalid = false; if (!destroyed) CreateOptionsMenu(); });
        }

        internal void PerformCreate()
        {
            OnCreate(null);
            Host.Created(this);
            OnStart();
            Host.Started(this);
            OnPostCreate(null);
            PerformResume();
            CreateOptionsMenu();
        }

        void PerformResume() { OnResume(); Resumed = true; Host.Resumed(this); }

        internal void PerformPause()
        {
            if (!Resumed) return;
            Resumed = false;
            OnPause();
            Host.Paused(this);
        }

        internal void PerformStop()
        {
            if (stopped || destroyed) return;
            stopped = true;
            OnStop();
            Host.Stopped(this);
        }

        internal void PerformRestart()
        {
            if (stopped) { stopped = false; OnRestart(); OnStart(); Host.Started(this); }
            if (!Resumed) PerformResume();
        }

        internal void PerformDestroy()
        {
            if (destroyed) return;
            PerformPause();
            PerformStop();
            destroyed = true;
            OnDestroy();
            Host.Destroyed(this);
        }

        internal void PerformNewIntent(Intent intent)
        {
            PerformPause();
            OnNewIntent(intent);
            PerformRestart();
        }

        internal void PerformResult(int requestCode, Result resultCode, Intent data) => OnActivityResult(requestCode, resultCode, data);

        void KeepResult(Result resultCode, Intent data) { ResultCode = resultCode; ResultData = data; }
    }

    public partial class Service
    {
        internal bool Created { get; set; }
    }
}
