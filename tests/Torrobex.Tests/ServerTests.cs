using System;
using System.Collections.Concurrent;
using System.Diagnostics;
using System.IO;
using System.Linq;
using System.Net;
using System.Net.Sockets;
using System.Reflection;
using System.Text.RegularExpressions;
using System.Threading.Tasks;
using Torrobex.Auth;
using Torrobex.Communication;
using Torrobex.Data;
using Torrobex.Json;
using Torrobex.Resources.Strings;
using Torrobex.Shared;
using Torrobex.UI;
using Android.Runtime;
using Xunit;

namespace Torrobex.Tests
{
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

    /// <summary>
    /// The jobs that go through the server, each through the app's own classes.
    /// </summary>
    [Collection("server")]
    public class ServerTests
    {
        private readonly ServerFixture server;

        public ServerTests(ServerFixture server)
        {
            this.server = server;
        }

        // A signed-in mail account of this device, as AuthUIHandler.HandleSuccess saves it.
        private static async Task<UserInfo> SignedIn(string name)
        {
            UserInfo user = new AuthHandlerFunctions().GetUserInfo(name, name + "@example.org", name + "@example.org", AuthProviders.Mail);
            Assert.True(await AccountsDb.InsertOrUpdateAccount(user, Globals.DeviceId, true, true));
            return user;
        }

        // Signed in and announced to the server (AuthUIHandler.FinishAuth sends the Hello).
        private static async Task<UserInfo> Online(string name)
        {
            UserInfo user = await SignedIn(name);
            Assert.True(await Globals.Client.HelloAsync(await AccountsDb.GetShortProfile(user.Id)));
            return user;
        }

        // What arrives later (pushes from the server): polled for up to 20 s.
        internal static async Task<T> Until<T>(Func<Task<T>> probe)
        {
            for (int i = 0; i < 200; i++)
            {
                T value = await probe();
                if (!Equals(value, default(T)))
                    return value;
                await Task.Delay(100);
            }
            throw new TimeoutException();
        }

        [Fact]
        public async Task InviteLinkLeadsToAnInviteThatIsSavedAndAccepted()
        {
            UserInfo ann = await Online("inviter");
            UserInfo ben = await Online("invited");
            var invites = new InvitesHelper(null);

            InviteLink link = await Globals.Client.GetInviteLinkIDAndText(ann);
            var uri = new Uri(link.LinkText.Substring(link.LinkText.IndexOf("https://")));
            Invite invite = await invites.GetInvite(uri.Scheme, uri.Host, uri.AbsolutePath);
            Assert.Equal((ann.Id, "inviter"), (invite.Profile.Id, invite.Profile.Name));

            invites.SendInvite(ben, invite.Profile);
            InviteProfile received = await Until(async () => (await invites.GetInvitesToHandle(ann.Id)).AcceptedInvites.SingleOrDefault());
            Assert.Equal(ben.Id, received.Id);

            Assert.True((await invites.AcceptInvites(ann, true, new() { received })).Saved);
            Assert.True(await Until(() => FriendsDb.IsFriend(ben.Id, ann.Id, true)));
            Assert.True(await FriendsDb.IsFriend(ann.Id, ben.Id, true));
        }
    }
}
