using System.Collections.Generic;
using Newtonsoft.Json.Linq;
using Torrobex.Communication;
using Torrobex.Concurrent;
using Torrobex.Json;
using Torrobex.Resources.Strings;
using Torrobex.Security;
using Torrobex.Shared;
using Xunit;

namespace Torrobex.Tests
{
    /// <summary>
    /// The rules the jobs rest on: JSON on the wire and in the database, ids and encryption,
    /// the concurrent set, the embedded resources.
    /// </summary>
    public class RulesTests
    {
        [Fact]
        public void MessageComesBackFromItsJson()
        {
            var message = new ChatMessage { UserId = "me", FriendId = "friend", GroupId = "group", Type = MessageType.Text, TimeTicks = 42, Part = 2, Count = 3, Message = "{\"Text\":\"hi\"}", Quote = new Quote { Id = "q", Message = "quoted" } };

            var back = JsonHelper.ConvertToObject<ChatMessage>(JsonHelper.ConvertToJson(message, false, false));

            Assert.Equal(("me", "friend", "group", MessageType.Text, 42L, 2, 3, message.Message, "quoted"),
                (back.UserId, back.FriendId, back.GroupId, back.Type, back.TimeTicks, back.Part, back.Count, back.Message, back.Quote.Message));
        }

        [Fact]
        public void ValuesNestedInTheServersJsonTurnIntoTheirTypes()
        {
            var response = JsonHelper.ConvertToObject<MobileResponse>("{\"Id\":\"1\",\"Type\":0,\"Value\":{\"Id\":\"u\",\"Name\":\"Ann\"}}");
            Assert.Equal("Ann", JsonHelper.ConvertToObject<ShortProfile>(response.Value).Name);
            Assert.Equal(new List<string> { "a", "b" }, JsonHelper.ConvertToObject<List<string>>(JToken.Parse("[\"a\",\"b\"]")));
            Assert.True(JsonHelper.ConvertToObject<bool>((object)true));
            Assert.Equal(7, JsonHelper.ConvertToObject<int>((object)7L));
            Assert.Equal(MessageType.Text, JsonHelper.ConvertToObject<MessageType>((object)(long)MessageType.Text));
            Assert.Equal("group", JsonHelper.ConvertToObject<string>((object)"group"));
            Assert.Null(JsonHelper.ConvertToObject<ShortProfile>((object)null));
        }

        [Fact]
        public void UnreadableMessageShowsAsError()
        {
            Assert.Equal("Error", ConversationHelper.GetMessage("not json").Text);
        }

        [Fact]
        public void EncryptedTextComesBackAndIdsStayApart()
        {
            Assert.Equal("token", Crypt.DecString(Crypt.EncString("token")));

            string mailId = Crypt.CreateUserId(AuthProviders.Mail, Crypt.EncryptStringId("ann@example.org"));
            Assert.Equal(mailId, Crypt.CreateUserId(AuthProviders.Mail, Crypt.EncryptStringId("ann@example.org")));
            Assert.NotEqual(mailId, Crypt.CreateUserId(AuthProviders.Phone, Crypt.EncryptStringId("ann@example.org")));
            Assert.Equal("098f6bcd4621d373cade4e832627b4f6", Crypt.StrMD5("test"));
        }

        [Fact]
        public void ConcurrentSetHoldsAnItemOnce()
        {
            ConcurrentHashSet<string> set = [];
            Assert.True(set.TryAdd("a"));
            Assert.False(set.TryAdd("a"));
            Assert.Equal(new[] { "a" }, set);
            Assert.True(set.TryRemove("a"));
            Assert.False(set.Contains("a"));
        }

        [Fact]
        public void StringsAndPagesAreFoundInTheAssembly()
        {
            Assert.Equal("No post written", GlobalResources.NoPostWritten);
            Assert.Equal("Use QR code", MenuResources.UseQRCode);
            Assert.Equal("Header common", PreferencesResources.ResourceManager.GetString("HeaderCommon"));
            Assert.Null(PreferencesResources.ResourceManager.GetString("APPSTYLE_unknown"));

            string map = ResourceLoader.Map;
            Assert.Contains("function LoadMapMulti", map);
            Assert.DoesNotContain("%MAPSJS%", map);
            Assert.Contains("%RUNSCRIPT%", map);
        }
    }
}
