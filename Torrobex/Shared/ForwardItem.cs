/*
 * Holds one message to forward: its text, its message type and its time in ticks, with no behavior
 * of its own.
 */
using Torrobex.Communication;
using System.Reflection;

namespace Torrobex.Shared
{
    class ForwardItem
    {
        [Obfuscation(Exclude = true)]
        public long TimeTicks { get; set; }
        [Obfuscation(Exclude = true)]
        public string Message { get; set; }
        [Obfuscation(Exclude = true)]
        public MessageType Type { get; set; }
    }
}
