/*
 * Describes one entry of the gallery and chat-media lists. It is either a media item with its
 * file, type, times and send state, or, when MediaType is Group, a header row whose Name is the
 * group label, as MediaSort builds it. GroupPosition is the item's index inside its group. The
 * public constructor gives the item its own new PeerUsers, while the internal one shares the
 * caller's instance. Users cannot be replaced after construction.
 */
using Torrobex.Communication;
using System.Collections.Generic;
using System.Reflection;

namespace Torrobex.Shared
{
    internal class GalleryItem : ILifetimeItem
    {
        public GalleryItem() { Users = new PeerUsers(); }
        internal GalleryItem(PeerUsers users) { Users = users; }
        [Obfuscation(Exclude = true)]
        public int Part { get; set; }
        [Obfuscation(Exclude = true)]
        public int Count { get; set; }
        [Obfuscation(Exclude = true)]
        public PeerUsers Users { get; }
        [Obfuscation(Exclude = true)]
        public string Name { get; set; }
        [Obfuscation(Exclude = true)]
        public int Lifetime { get; set; }
        [Obfuscation(Exclude = true)]
        public bool IsSender { get; set; }
        [Obfuscation(Exclude = true)]
        public int MessageId { get; set; }
        [Obfuscation(Exclude = true)]
        public long TimeTicks { get; set; }
        [Obfuscation(Exclude = true)]
        public string GroupId { get; set; }
        [Obfuscation(Exclude = true)]
        public bool Forwarded { get; set; }
        [Obfuscation(Exclude = true)]
        public MediaItem Media { get; set; }
        [Obfuscation(Exclude = true)]
        public bool AllowShare { get; set; }
        [Obfuscation(Exclude = true)]
        public MessageType Type { get; set; }
        [Obfuscation(Exclude = true)]
        public int GroupPosition { get; set; }
        [Obfuscation(Exclude = true)]
        public MediaType MediaType { get; set; }
        [Obfuscation(Exclude = true)]
        public SortedSet<long> SentTicks { get; set; }
        [Obfuscation(Exclude = true)]
        public SortedSet<long> ReadedTicks { get; set; }
    }
}
