/*
 * Describes a message item that has a lifetime: the users involved, message id, sender flag,
 * timestamp ticks, optional group and message type, plus the tick sets recording when it was sent
 * and read.
 */
using System.Collections.Generic;
using System.Reflection;

namespace Torrobex.Communication
{
    [Obfuscation(Exclude = false)]
    public interface ILifetimeItem
    {
        [Obfuscation(Exclude = true)]
        PeerUsers Users { get; }
        [Obfuscation(Exclude = true)]
        int Lifetime { get; set; }
        [Obfuscation(Exclude = true)]
        int MessageId { get; set; }
        [Obfuscation(Exclude = true)]
        bool IsSender { get; set; }
        [Obfuscation(Exclude = true)]
        long TimeTicks { get; set; }
        [Obfuscation(Exclude = true)]
        string GroupId { get; set; }
        [Obfuscation(Exclude = true)]
        MessageType Type { get; set; }
        /// <summary>
        /// SortedSet keeps the tick values ordered and drops duplicates, so the same tick is never
        /// recorded twice.
        /// </summary>
        [Obfuscation(Exclude = true)]
        SortedSet<long> SentTicks { get; set; }
        [Obfuscation(Exclude = true)]
        SortedSet<long> ReadedTicks { get; set; }
    }
}
