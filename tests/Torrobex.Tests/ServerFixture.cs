using System;
using System.Diagnostics;
using System.IO;
using System.Linq;
using System.Net;
using System.Net.Sockets;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Text.RegularExpressions;
using System.Threading.Tasks;
using Torrobex.UI;
using Android.Runtime;
using Xunit;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace Torrobex.Tests
{
    internal static class TestHome
    {
        // DataManager keeps its database in the personal folder ($HOME/Documents here, "" while it
        // is missing, which left the file in the working folder): a new one for this run.
        [ModuleInitializer]
        internal static void UseNewHome()
        {
            string home = Path.Combine(Path.GetTempPath(), "torrobex-tests-" + Guid.NewGuid().ToString("N"));
            Directory.CreateDirectory(Path.Combine(home, "Documents"));
            Environment.SetEnvironmentVariable("HOME", home);
            // No test reaches the address in Globals: ServerFixture sets its own server, others get a closed port.
            if (string.IsNullOrEmpty(Environment.GetEnvironmentVariable("TORROBEX_SIGNAL_URL")))
                Environment.SetEnvironmentVariable("TORROBEX_SIGNAL_URL", "http://127.0.0.1:9/AppHub");
        }
    }

    /// <summary>
    /// Starts the server stand-in (stubs/server) on a free loopback port and points the app at it
    /// by TORROBEX_SIGNAL_URL; stops it when the tests are done.
    /// </summary>
    public sealed class ServerFixture : IDisposable
    {
        private readonly Process server;

        internal string LogPath { get; } = Path.GetTempFileName();

        public ServerFixture()
        {
            var listener = new TcpListener(IPAddress.Loopback, 0);
            listener.Start();
            int port = ((IPEndPoint)listener.LocalEndpoint).Port;
            listener.Stop();

            string dll = typeof(ServerFixture).Assembly.GetCustomAttributes<AssemblyMetadataAttribute>().Single(a => a.Key == "ServerDll").Value;
            var start = new ProcessStartInfo("dotnet") { RedirectStandardOutput = true };
            foreach (var arg in new[] { dll, "--urls", $"http://127.0.0.1:{port}", "--log", LogPath })
                start.ArgumentList.Add(arg);
            server = Process.Start(start);
            server.BeginOutputReadLine();
            WaitForLog("listening on (.*)").Wait();
            Environment.SetEnvironmentVariable("TORROBEX_SIGNAL_URL", $"http://127.0.0.1:{port}/AppHub");

            // The app as Android starts it: its Application class first.
            var app = (ChaosApp)Activator.CreateInstance(typeof(ChaosApp), BindingFlags.NonPublic | BindingFlags.Instance, null, new object[] { IntPtr.Zero, JniHandleOwnership.DoNotTransfer }, null);
            app.OnCreate();
        }

        /// <summary>
        /// The first group of the first line of the server's log that matches, within 20 s.
        /// </summary>
        internal async Task<string> WaitForLog(string pattern)
        {
            for (int i = 0; i < 200; i++)
            {
                using (var reader = new StreamReader(new FileStream(LogPath, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)))
                {
                    var match = Regex.Match(await reader.ReadToEndAsync(), pattern);
                    if (match.Success)
                        return match.Groups[1].Value;
                }
                await Task.Delay(100);
            }
            throw new TimeoutException($"server log: no \"{pattern}\"");
        }

        public void Dispose()
        {
            server.Kill(true);
            server.WaitForExit();
            File.Delete(LogPath);
        }
    }

    [CollectionDefinition("server")]
    public class ServerCollection : ICollectionFixture<ServerFixture> { }
}
