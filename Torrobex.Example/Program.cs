// Starts the phone app on the Android stand-in as Android would (Android.App.Host: the Application named in the app,
// then the launcher activity, then each screen and service the app starts), and signs a new user in anonymously
// through the launcher's own buttons and fields, printing each screen that opens.
using System;
using System.IO;
using System.Linq;
using System.Net;
using System.Net.Sockets;
using System.Reflection;
using System.Threading;
using Acr.UserDialogs;
using Android.App;
using Android.Views;
using Android.Widget;
using Torrobex.UI;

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

Host.Step += step => Console.WriteLine($"host: {step}");
Host.Start(Assembly.Load("Torrobex"));

// The user's way in: the sign-in buttons show on a new install.
View Find(int id) => Host.Top.FindViewById(id);
bool Until(Func<bool> condition) { for (int i = 0; i < 200 && !condition(); i++) { Host.Idle(); Thread.Sleep(100); } return condition(); }
void Click(int id) => Host.Post(() => Find(id).PerformClick());
void Type(int id, string text) => Host.Post(() => ((TextView)Find(id)).Text = text);

Until(() => Find(Resource.Id.buttonContainer)?.Visibility == ViewStates.Visible);
Console.WriteLine($"{Host.Top.GetType().Name}: sign-in buttons {Find(Resource.Id.buttonContainer)?.Visibility}");
Click(Resource.Id.anonButton);
Until(() => UserDialogs.Shown.OfType<ConfirmConfig>().Any());
Console.WriteLine("anonymous sign-in: the backup warning is confirmed");
UserDialogs.Shown.OfType<ConfirmConfig>().Last().OnAction(true);
Type(Resource.Id.edtPassword, "a secret of mine");
Click(Resource.Id.btnAnonAction);
Until(() => Find(Resource.Id.inputAnonName)?.Visibility == ViewStates.Visible);
Type(Resource.Id.edtAnonName, "Anna");
Click(Resource.Id.btnAnonAction);

var mainScreen = Host.WaitFor<Activity>(a => a.GetType().Name != "AuthActivity");
Until(() => Host.Services.Any());
Console.WriteLine(mainScreen == null ? $"still on {Host.Top?.GetType().Name}" : $"{mainScreen.GetType().Name} on top; services: {string.Join(", ", Host.Services.Select(s => s.GetType().Name))}");
// The client connects and says hello in the background (the server's log shows it).
Thread.Sleep(3000);
Console.WriteLine($"errors: {Host.Errors.Count}");
Host.Stop();
return mainScreen == null ? 1 : 0;
