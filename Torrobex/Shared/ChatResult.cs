/*
 * Holds three boolean outcomes of a chat interaction: open the media list, a message was deleted,
 * the lifetime changed.
 */
using System.Reflection;

namespace Torrobex.Shared
{
    class ChatResult
    {
        [Obfuscation(Exclude = true)]
        public bool OpenMediaList { get; set; }        
        [Obfuscation(Exclude = true)]
        public bool MessageDeleted { get; set; }
        [Obfuscation(Exclude = true)]
        public bool LifetimeChanged { get; set; }
    }
}
