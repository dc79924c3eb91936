using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Runtime.CompilerServices;
using System.Threading.Tasks;
using SQLite;
using Torrobex.Auth;
using Torrobex.Communication;
using Torrobex.Data;
using Torrobex.Json;
using Torrobex.Preferences;
using Torrobex.Resources;
using Torrobex.Security;
using Torrobex.Shared;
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
    /// The app's data jobs on the SQLite file DataManager creates for this run.
    /// </summary>
    public class DataTests
    {
        private static List<string> Schema(SQLiteConnection connection) =>
            connection.QueryScalars<string>("SELECT type || ' ' || name || ': ' || sql FROM sqlite_master WHERE sql IS NOT NULL AND name NOT LIKE 'sqlite_%' ORDER BY name");

        [Fact]
        public void NewDatabaseHasTheSchemaAndTheDemoDatabaseHasTheSame()
        {
            var schema = Schema(DataManager.Instance.Connection);
            Assert.Contains(schema, s => s.StartsWith("table USERPOSTS:"));
            Assert.Contains(schema, s => s.StartsWith("view MESSAGESBROAD:"));

            string demo = Path.GetTempFileName();
            File.WriteAllBytes(demo, FileResources.GetEmbeddedResourceBytes(typeof(FileResources).Assembly, "348deidudemo"));
            using var connection = new SQLiteConnection(demo);
            Assert.Equal(schema, Schema(connection));
        }

        [Fact]
        public async Task MailAccountIsSavedAndFoundByItsAddress()
        {
            UserInfo user = new AuthHandlerFunctions().GetUserInfo("Ann", "ann@example.org", "ann@example.org", AuthProviders.Mail);
            Assert.True(await AccountsDb.InsertOrUpdateAccount(user, "device", true, false));

            // MailAuthHandler looks the account up from the address alone.
            Assert.True(await AccountsDb.AccountExists(Crypt.CreateUserId(AuthProviders.Mail, Crypt.EncryptStringId("ann@example.org"))));
            UserInfo stored = await AccountsDb.GetAccountProfileAsync(user.Id);
            Assert.Equal(("Ann", "ann@example.org", AuthProviders.Mail), (stored.Name, stored.AccountName, stored.Provider));
            Assert.Equal(user.Id, SettingsDb.GetGlobalStringValue(SettingsDb.CURRENTACCOUNT));
        }

        [Fact]
        public async Task ReceivedMessageIsSavedReadAndMarkedRead()
        {
            var text = new TextMessage { Text = "hello", Links = new List<OGDatas>() };
            var message = new ChatMessage { UserId = "me-m", FriendId = "friend-m", Type = MessageType.Text, TimeTicks = 100, AllowShare = true, Message = JsonHelper.ConvertToJson(text, false, false) };
            Assert.True(await MessagesDb.SaveMessage(message, false, false, false));
            Assert.Equal(1, await MessagesDb.GetUnreadedMessagesForBadge("me-m"));

            var chat = await MessagesDb.GetChatMessages(new ShortProfile { Id = "me-m" }, new ShortProfile { Id = "friend-m" }, false, true);

            Assert.Equal("hello", ConversationHelper.GetMessage(Assert.Single(chat).Message).Text);
            Assert.Equal(0, await MessagesDb.GetUnreadedMessagesForBadge("me-m"));
        }

        [Fact]
        public async Task GroupIsCreatedWithItsMembers()
        {
            var members = new HashSet<RtcGroupMember> { new() { Id = "a-g", TimeTicks = 1 }, new() { Id = "b-g", TimeTicks = 1 } };
            CreateGroupResult group = await GroupsDb.CreateGroup("me-g", "Team", "-", false, members);

            Assert.True(group.Success);
            // The creator is a member of the group too.
            Assert.Equal(new HashSet<string> { "me-g", "a-g", "b-g" }, await GroupsDb.GetGroupMembers("me-g", group.GroupId, true));
            Assert.Equal("me-g", await GroupsDb.GetGroupOwner("me-g", group.GroupId));
            Assert.Equal("Team", (await GroupsDb.GetGroupNameAndPicture("me-g", group.GroupId)).Name);
        }

        [Fact]
        public void SettingsAreKeptThroughThePreferences()
        {
            new DBPreference("me-s").Edit().PutString("NAME", "value").PutBoolean("FLAG", true).PutStringSet("SET", new List<string> { "x", "y" }).Apply();

            var preferences = new DBPreference("me-s");
            Assert.Equal("value", preferences.GetString("NAME", null));
            Assert.True(preferences.GetBoolean("FLAG", false));
            Assert.Equal(new[] { "x", "y" }, preferences.GetStringSet("SET", null).OrderBy(s => s));
            Assert.False(new DBPreference("other-s").Contains("NAME"));

            preferences.Edit().Remove("NAME");
            Assert.Equal("default", preferences.GetString("NAME", "default"));
        }

        [Fact]
        public async Task PostSyncSendsTheFriendOnlyNewPostsAndTheDeletedOnes()
        {
            var me = new PeerUsers { UserId = "me-y", FriendId = "friend-y" };
            await PostsDb.SavePost(new SinglePost { PostId = "old", Id = "me-y", Post = "old", CreateTime = 10 });
            await PostsDb.SavePost(new SinglePost { PostId = "new", Id = "me-y", Post = "new", CreateTime = 30 });

            // The friend's side: it holds "old" (created at 10) and "gone", that was deleted here.
            await PostsDb.SavePost(new SinglePost { PostId = "old", Id = "friend-y", FriendId = "me-y", Post = "old", CreateTime = 10 });
            await PostsDb.SavePost(new SinglePost { PostId = "gone", Id = "friend-y", FriendId = "me-y", Post = "gone", CreateTime = 5 });
            RtcPostsSync sync = await PostsDb.GetPostSync(new PeerUsers { UserId = "friend-y", FriendId = "me-y" });
            Assert.Equal(10, sync.LastPostTicks);

            RtcPosts answer = await PostsDb.GetUnsyncedAndDeletedPosts(me, sync);

            SinglePost sent = Assert.Single(answer.NewPosts);
            // DataHandler on the friend's side keeps only posts addressed to it from this user.
            Assert.Equal(("new", "friend-y", "me-y"), (sent.PostId, sent.Id, sent.FriendId));
            Assert.Equal(new HashSet<string> { "gone" }, answer.DeletedPosts);
        }
    }
}
