/*
 * Data-only types with public get/set properties and no logic: paging limit and offset built on
 * BaseRequest, a chat entry built on PeerUsers, an accepted user with a test flag, and a news
 * entry with text and time ticks.
 */
using Torrobex.Data;
using Torrobex.Json;
using Torrobex.Shared;
using Torrobex.Logs;
using Torrobex.Security;
using System.Reflection;

namespace Torrobex.Communication
{
    /// <summary>
    /// Limit and Offset are not range-checked here, so whoever fills them decides their values.
    /// </summary>
    internal class Paging : BaseRequest
    {
        [Obfuscation(Exclude = true)]
        public int Limit { get; set; }
        [Obfuscation(Exclude = true)]
        public int Offset { get; set; }
    }

    internal class WebChat : PeerUsers
    {
        [Obfuscation(Exclude = true)]
        public bool IsSender { get; set; }
        [Obfuscation(Exclude = true)]
        public string GroupId { get; set; }
        [Obfuscation(Exclude = true)]
        public long TimeTicks { get; set; }
        [Obfuscation(Exclude = true)]
        public string Message { get; set; }
        [Obfuscation(Exclude = true)]
        public bool IsLocation { get; set; }
    }

    internal class AcceptedUser
    {
        [Obfuscation(Exclude = true)]
        public string Id { get; set; }
        [Obfuscation(Exclude = true)]
        public bool TestUser { get; set; }
    }

    internal class News
    {
        [Obfuscation(Exclude = true)]
        public int Id { get; set; }
        [Obfuscation(Exclude = true)]
        public string Text { get; set; }
        [Obfuscation(Exclude = true)]
        public long TimeTicks { get; set; }
    }
}
