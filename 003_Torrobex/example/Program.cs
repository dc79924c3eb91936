// Starts the phone app on the Android stand-in as Android would: the Application class named in the
// manifest first (ChaosApp.OnCreate), then the activity marked MainLauncher through its lifecycle.
using System;
using System.IO;
using System.Linq;
using System.Net;
using System.Net.Sockets;
using System.Reflection;
using Android.App;
using Android.Content;
using Bundle = Android.OS.Bundle;
using Android.Runtime;

// The server: TORROBEX_SIGNAL_URL (the stand-in in stubs/server), else a loopback port nobody listens on.
if (string.IsNullOrEmpty(Environment.GetEnvironmentVariable("TORROBEX_SIGNAL_URL")))
{
    var listener = new TcpListener(IPAddress.Loopback, 0);
    listener.Start();
    int port = ((IPEndPoint)listener.LocalEndpoint).Port;
    listener.Stop();
    Environment.SetEnvironmentVariable("TORROBEX_SIGNAL_URL", $"http://127.0.0.1:{port}/AppHub");
}
Console.WriteLine($"server: {Environment.GetEnvironmentVariable("TORROBEX_SIGNAL_URL")}");

// A new install: the app's files (its personal folder, $HOME/Documents here) in a new folder.
string home = Path.Combine(Path.GetTempPath(), "torrobex-example-" + Guid.NewGuid().ToString("N"));
Directory.CreateDirectory(Path.Combine(home, "Documents"));
Environment.SetEnvironmentVariable("HOME", home);
Console.WriteLine($"app files: {Environment.GetFolderPath(Environment.SpecialFolder.Personal)}");

Type[] types = Assembly.Load("Torrobex").GetTypes();
const BindingFlags any = BindingFlags.Public | BindingFlags.NonPublic | BindingFlags.Instance;

Type appType = types.Single(t => t.IsSubclassOf(typeof(Application)));
var app = (Application)Activator.CreateInstance(appType, any, null, new object[] { IntPtr.Zero, JniHandleOwnership.DoNotTransfer }, null);
app.OnCreate();
Console.WriteLine($"{appType.FullName}: created, OnCreate run (Application.Context is it: {Application.Context == app})");

Type launcherType = types.Single(t => t.GetCustomAttribute<ActivityAttribute>()?.MainLauncher == true);
var activity = (Activity)Activator.CreateInstance(launcherType, true);
activity.Intent = new Intent(Intent.ActionMain);
var lifecycle = (Application.IActivityLifecycleCallbacks)app;
void Run(string step)
{
    var withBundle = launcherType.GetMethod(step, any, new[] { typeof(Bundle) });
    if (withBundle != null)
        withBundle.Invoke(activity, new object[] { null });
    else
        launcherType.GetMethod(step, any, Type.EmptyTypes).Invoke(activity, null);
}

// Android's order: onCreate (which reports the activity created to the Application's callbacks),
// onStart, onPostCreate, onResume.
Run("OnCreate");
lifecycle.OnActivityCreated(activity, null);
Run("OnStart");
lifecycle.OnActivityStarted(activity);
Run("OnPostCreate");
Run("OnResume");
lifecycle.OnActivityResumed(activity);
Console.WriteLine($"{launcherType.FullName}: OnCreate, OnStart, OnPostCreate, OnResume run; orientation {activity.RequestedOrientation}, theme {activity.ThemeResId}, content view {(activity.ContentView == null ? "none" : activity.ContentView.GetType().Name)}, finishing {activity.IsFinishing}");
Console.WriteLine($"app files now: {string.Join(", ", Directory.GetFiles(Environment.GetFolderPath(Environment.SpecialFolder.Personal)).Select(Path.GetFileName))}");
return 0;
