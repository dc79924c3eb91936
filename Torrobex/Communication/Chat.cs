/*
 * Declares the data shapes for chat, profiles, media and peer sync, and holds almost no behaviour:
 * SendMedia.Contains and the constructors are the only logic. Message content appears in parallel
 * forms. ChatMessage is itself a PeerUsers, while DetailChat and ChatOverview are
 * ShortProfile-based views that hold a PeerUsers in Users. RtcChatMessage repeats the message
 * fields on top of the RtcChunkBase piece header. RtcSynchronize bundles the smaller sync records,
 * and Quote, DataUsage and the Rtc group types are shared by several shapes. Collections and
 * reference properties start null unless a constructor fills them.
 */
using System;
using System.Collections.Generic;
using Android.Net;
using Android.Database;
using File = Java.IO.File;
using FileStream = System.IO.FileStream;
using Torrobex.Common;
using Torrobex.Data;
using Torrobex.Logs;
using Torrobex.Resources;
using Torrobex.Shared;

namespace Torrobex.Communication
{
    internal static class ConvConsts
    {
        /// <summary>
        /// Both limits are 10. They are read-only fields, not constants, so changing them does not
        /// need a recompile of callers.
        /// </summary>
        internal static readonly int MAXDBCOUNT = 10;
        internal static readonly int MAXCHATIMAGESTOSEND = 10;
        /// <summary>
        /// The two call markers are plain strings whose text equals the field name. C# string ==
        /// compares contents, so a marker read back from storage still matches the field.
        /// </summary>
        internal static readonly string MISSEDCALL = "MISSEDCALL";
        internal static readonly string SUCCESSCALL = "SUCCESSCALL";
    }

    /// <summary>
    /// Preview data for one link. TextMessage.Links holds a list of these next to the message text.
    /// </summary>
    [System.Reflection.Obfuscation(Exclude = false)]
    public class OGDatas
    {
        [System.Reflection.Obfuscation(Exclude = true)]
        public string Url { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public string Host { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public string Image { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public string Title { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public string Description { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public WebImageType ImageType { get; set; }
    }

    [System.Reflection.Obfuscation(Exclude = false)]
    public class TextMessage
    {
        [System.Reflection.Obfuscation(Exclude = true)]
        public string Text { get; set; }

        /// <summary>
        /// There is no initializer, so Links is null until assigned, and readers must allow for
        /// that rather than an empty list.
        /// </summary>
        [System.Reflection.Obfuscation(Exclude = true)]
        public List<OGDatas> Links { get; set; }
    }

    /// <summary>
    /// A single chat entry as displayed. Raw is internal and carries no attribute, so it is not
    /// meant to be part of the exchanged form.
    /// </summary>
    [System.Reflection.Obfuscation(Exclude = false)]
    public class DetailChat : ShortProfile, ILifetimeItem
    {
        /// <summary>
        /// Users is never null after default construction. The other constructor may assign null.
        /// </summary>
        public DetailChat()
        {
            Users = new PeerUsers();
        }

        internal DetailChat(ShortProfile profile, PeerUsers users)
        {
            // PeerUsers is a class, so this keeps the caller's reference. A change made through
            // either side is seen by both.
            Users = users;

            // With a null profile the ShortProfile fields keep their defaults, and only Users is
            // set.
            if (profile != null)
            {
                // Only Id, Name, Picture and CoverImage come from the profile. Every message field
                // below keeps its default until set separately.
                Id = profile.Id;
                Name = profile.Name;
                Picture = profile.Picture;
                CoverImage = profile.CoverImage;
            }
        }

        [System.Reflection.Obfuscation(Exclude = true)]
        public bool Web { get; set; }

        /// <summary>
        /// Unlike ChatMessage, Part and Count here have no initializer, so a DetailChat that is
        /// never assigned reports 0 of 0 rather than 1 of 1.
        /// </summary>
        [System.Reflection.Obfuscation(Exclude = true)]
        public int Part { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public int Count { get; set; }

        /// <summary>
        /// Typed as object, so a reader must cast back to whatever was stored. It is null until
        /// assigned.
        /// </summary>
        internal object Raw { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public Quote Quote { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public int Lifetime { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public int Position { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public int MessageId { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public bool IsSender { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public string GroupId { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public string Message { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public long TimeTicks { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public bool Forwarded { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public PeerUsers Users { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public bool AllowShare { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public MessageType Type { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public long EditedTicks { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public string ExtraDatas { get; set; }

        /// <summary>
        /// Sorted so that the earliest and latest tick are cheap to read. The set is null unless
        /// assigned.
        /// </summary>
        [System.Reflection.Obfuscation(Exclude = true)]
        public SortedSet<long> SentTicks { get; set; }

        /// <summary>
        /// An empty SortedSet reports Min and Max as 0 rather than throwing, so an empty set and a
        /// stored tick of 0 read the same through those properties.
        /// </summary>
        [System.Reflection.Obfuscation(Exclude = true)]
        public SortedSet<long> ReadedTicks { get; set; }
    }

    /// <summary>
    /// Sent is internal, so serializers that honour only public members leave it out of the
    /// exchanged form.
    /// </summary>
    internal class UnsentChatMessage : ChatMessage
    {
        internal long Sent { get; set; }
    }

    /// <summary>
    /// A compact copy of a quoted message. DetailChat, ChatMessage and RtcChatMessage each carry
    /// one in their Quote property.
    /// </summary>
    [System.Reflection.Obfuscation(Exclude = false)]
    public class Quote
    {
        [System.Reflection.Obfuscation(Exclude = true)]
        public string Id { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public string Image { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public bool IsSender { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public string Message { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public long TimeTicks { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public MessageType Type { get; set; }
    }

    /// <summary>
    /// Deriving from PeerUsers puts the peer fields directly on the message, whereas DetailChat and
    /// ChatOverview hold a separate PeerUsers in Users.
    /// </summary>
    [System.Reflection.Obfuscation(Exclude = false)]
    public class ChatMessage : PeerUsers
    {
        [System.Reflection.Obfuscation(Exclude = true)]
        public Quote Quote { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public int Lifetime { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public bool IsSender { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public string Message { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public long TimeTicks { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public string GroupId { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public bool Forwarded { get; set; }

        /// <summary>
        /// Broadcast appears here and in RtcChatMessage but not in DetailChat, so converting to the
        /// display form drops it.
        /// </summary>
        [System.Reflection.Obfuscation(Exclude = true)]
        public bool Broadcast { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public bool AllowShare { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public MessageType Type { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public long EditedTicks { get; set; }

        /// <summary>
        /// Part and Count default to 1, so a message that is not split is part 1 of 1.
        /// </summary>
        [System.Reflection.Obfuscation(Exclude = true)]
        public int Part { get; set; } = 1;

        /// <summary>
        /// A message split in three carries Part 1, 2 and 3, each with Count 3. The setters accept
        /// any int, so nothing here keeps Part within 1 to Count.
        /// </summary>
        [System.Reflection.Obfuscation(Exclude = true)]
        public int Count { get; set; } = 1;
    }

    /// <summary>
    /// Type and Forwarded are public here, unlike the internal ones on SendMediaItem, so
    /// serializers that honour only public members keep them in this shape.
    /// </summary>
    internal class MessageMediaItem
    {
        [System.Reflection.Obfuscation(Exclude = true)]
        public int Length { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public bool Recorded { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public bool Forwarded { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public string Original { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public string Filename { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public MessageType Type { get; set; }
    }

    /// <summary>
    /// Contains takes two arguments, so it overloads List.Contains(item) rather than hiding it. The
    /// one-argument form still compares items by reference.
    /// </summary>
    internal class SendMedia : List<MessageMediaItem>
    {
        /// <summary>
        /// Matches on both type and filename, so the same file name under another type does not
        /// count. The loop does not stop early, so the whole list is always scanned.
        /// </summary>
        internal bool Contains(string filename, MessageType messageMediaType)
        {
            bool ret = false;

            foreach (MessageMediaItem messageMediaItem in this)
            {
                // String == is ordinal and case-sensitive, so "photo.jpg" does not match
                // "Photo.jpg". A null filename matches only items whose Filename is also null.
                if (messageMediaItem.Type == messageMediaType && messageMediaItem.Filename == filename)
                {
                    ret = true;
                }
            }

            return ret;
        }
    }

    /// <summary>
    /// One row per conversation. UnreadedCount is the only field here that DetailChat lacks, and
    /// DetailChat has a settable Users where this one has none.
    /// </summary>
    [System.Reflection.Obfuscation(Exclude = false)]
    public class ChatOverview : ShortProfile, ILifetimeItem
    {
        public ChatOverview()
        {
            // With the parameterless constructor, Users is never null.
            Users = new PeerUsers();
        }

        /// <summary>
        /// Keeps the given instance, which may be null. Users has no setter, so only the
        /// constructors fill it.
        /// </summary>
        public ChatOverview(PeerUsers Users)
        {
            this.Users = Users;
        }

        [System.Reflection.Obfuscation(Exclude = true)]
        public bool Web { get; set; }

        /// <summary>
        /// Get-only auto-property, so the reference is fixed once a constructor runs. The PeerUsers
        /// contents can still be changed through it.
        /// </summary>
        [System.Reflection.Obfuscation(Exclude = true)]
        public PeerUsers Users { get; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public int Lifetime { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public int MessageId { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public bool IsSender { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public string GroupId { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public long TimeTicks { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public string Message { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public MessageType Type { get; set; }

        /// <summary>
        /// Plain int with no bounds, starting at 0.
        /// </summary>
        [System.Reflection.Obfuscation(Exclude = true)]
        public int UnreadedCount { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public SortedSet<long> SentTicks { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public SortedSet<long> ReadedTicks { get; set; }
    }

    /// <summary>
    /// GroupOwners maps one string to one string per key. GroupMembers holds a HashSet per key, so
    /// a member string appears at most once under a given key.
    /// </summary>
    [System.Reflection.Obfuscation(Exclude = false)]
    public class OwnProfile : ShortProfile
    {
        [System.Reflection.Obfuscation(Exclude = true)]
        public bool IsProUser { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public bool ShowLastSeen { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public ProfileDetails Details { get; set; }

        /// <summary>
        /// Each DetailedProfile built with the parameterless constructor gets its own new
        /// ExternalId, so two friends created that way never share one.
        /// </summary>
        [System.Reflection.Obfuscation(Exclude = true)]
        public List<DetailedProfile> Friends { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public Dictionary<string, string> GroupOwners { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public Dictionary<string, HashSet<string>> GroupMembers { get; set; }
    }

    [System.Reflection.Obfuscation(Exclude = false)]
    public class DetailedProfile : ShortProfile
    {
        /// <summary>
        /// Each new profile gets a fresh 32-character hex id. Deserializing then overwrites it if
        /// the data holds one.
        /// </summary>
        public DetailedProfile()
        {
            ExternalId = Guid.NewGuid().ToString("N");
        }

        [System.Reflection.Obfuscation(Exclude = true)]
        public long LastOnline { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public string ExternalId { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public ProfileDetails Details { get; set; }
    }

    /// <summary>
    /// Width, Height and Length are ints that read 0 until set, so 0 cannot be told apart from
    /// unknown the way Gif's null can.
    /// </summary>
    internal class MediaItem
    {
        /// <summary>
        /// Nullable so that "not known" can be told apart from false.
        /// </summary>
        [System.Reflection.Obfuscation(Exclude = true)]
        public bool? Gif { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public int Width { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public int Height { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public int Length { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public bool Recorded { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public string Original { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public string Filename { get; set; }
    }

    /// <summary>
    /// Forwarded and Type are internal, so they are held locally and do not travel with the
    /// serialized MediaItem fields.
    /// </summary>
    internal class SendMediaItem : MediaItem
    {
        internal bool Forwarded { get; set; }

        internal MessageType Type { get; set; }
    }

    /// <summary>
    /// A new instance has all four flags false. RtcSynchronize carries one of these as
    /// AllowedDatas.
    /// </summary>
    internal class DataUsage
    {
        [System.Reflection.Obfuscation(Exclude = true)]
        public bool Files { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public bool Audio { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public bool Video { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public bool Images { get; set; }
    }

    /// <summary>
    /// FileSize is a long, so sizes above int.MaxValue fit. Preview is null until assigned.
    /// </summary>
    internal class Announcement
    {
        [System.Reflection.Obfuscation(Exclude = true)]
        public bool Recorded { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public long FileSize { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public byte[] Preview { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public string Filename { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public MessageType Type { get; set; }
    }

    /// <summary>
    /// Datas is typed as object, so this class does not fix the payload's shape. Type travels
    /// alongside it.
    /// </summary>
    internal class RtcData
    {
        [System.Reflection.Obfuscation(Exclude = true)]
        public object Datas { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public RtcDataType Type { get; set; }
    }

    /// <summary>
    /// Shared header for data split into pieces. Id ties the pieces together, Chunks is the total
    /// and Current is the index of this piece.
    /// </summary>
    internal class RtcChunkBase
    {
        [System.Reflection.Obfuscation(Exclude = true)]
        public string Id { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public int Chunks { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public int Current { get; set; }
    }

    /// <summary>
    /// The piece is carried as a string here, whereas RtcChatMessage carries its piece as bytes in
    /// FileChunk.
    /// </summary>
    internal class RtcChunk : RtcChunkBase
    {
        [System.Reflection.Obfuscation(Exclude = true)]
        public string Datas { get; set; }
    }

    /// <summary>
    /// Repeats ChatMessage's fields on the RtcChunkBase header instead of PeerUsers, so no peer
    /// fields travel with it. Part and Count have no initializer and start at 0, not 1.
    /// </summary>
    internal class RtcChatMessage : RtcChunkBase
    {
        [System.Reflection.Obfuscation(Exclude = true)]
        public int Part { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public int Count { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public Quote Quote { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public int Lifetime { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public bool IsSender { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public long TimeTicks { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public string Message { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public string GroupId { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public bool Forwarded { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public bool Broadcast { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public bool AllowShare { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public MessageType Type { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public long EditedTicks { get; set; }

        /// <summary>
        /// Raw bytes of one file piece, sent alongside the message fields.
        /// </summary>
        [System.Reflection.Obfuscation(Exclude = true)]
        public byte[] FileChunk { get; set; }
    }

    /// <summary>
    /// Posts newer than LastPostTicks, minus ExistingPosts, are what the other side lacks.
    /// </summary>
    internal class RtcPostsSync
    {
        [System.Reflection.Obfuscation(Exclude = true)]
        public long LastPostTicks { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public HashSet<string> ExistingPosts { get; set; }
    }

    /// <summary>
    /// Pairs a FriendId and a GroupId with one tick mark. RtcTimeSync is the same record without
    /// FriendId.
    /// </summary>
    internal class RtcOwnSync
    {
        [System.Reflection.Obfuscation(Exclude = true)]
        public string FriendId { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public string GroupId { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public long LastTicks { get; set; }
    }

    /// <summary>
    /// Defines no Equals or GetHashCode, so the HashSets in RtcSynchronize compare entries by
    /// reference. Two entries with the same GroupId can both be present.
    /// </summary>
    internal class RtcTimeSync
    {
        [System.Reflection.Obfuscation(Exclude = true)]
        public string GroupId { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public long LastTicks { get; set; }
    }

    internal class RtcMessageRequest
    {
        [System.Reflection.Obfuscation(Exclude = true)]
        public bool IsSender { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public long TimeTicks { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public MessageType Type { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public string GroupId { get; set; }
    }

    /// <summary>
    /// Like RtcTimeSync, it compares by reference, so a Members set may hold two entries with the
    /// same Id.
    /// </summary>
    internal class RtcGroupMember
    {
        [System.Reflection.Obfuscation(Exclude = true)]
        public string Id { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public long TimeTicks { get; set; }
    }

    /// <summary>
    /// Members is a HashSet of reference types with no equality override shown, so duplicates are
    /// detected by reference only.
    /// </summary>
    internal class RtcGroup
    {
        [System.Reflection.Obfuscation(Exclude = true)]
        public string Id { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public string Name { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public string Picture { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public string OwnerId { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public HashSet<RtcGroupMember> Members { get; set; }
    }

    /// <summary>
    /// Sync handshake sent between peers. ReceivedChunks maps a chunked item id to the piece
    /// indices already held, so only the missing ones need resending.
    /// </summary>
    internal class RtcSynchronize
    {
        /// <summary>
        /// All flags start false and all references start null. A receiver of a partly filled
        /// handshake sees null sets, not empty ones.
        /// </summary>
        [System.Reflection.Obfuscation(Exclude = true)]
        public bool ChunksOnly { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public bool NewVersion { get; set; }

        /// <summary>
        /// Stored as a long tick value, and 0 until assigned.
        /// </summary>
        [System.Reflection.Obfuscation(Exclude = true)]
        public long LastProfile { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public bool SaveLastSeen { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public RtcPostsSync Posts { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public DataUsage AllowedDatas { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public HashSet<RtcGroup> Groups { get; set; }

        /// <summary>
        /// Each entry pairs a GroupId with a tick, one set for reads and one for messages.
        /// </summary>
        [System.Reflection.Obfuscation(Exclude = true)]
        public HashSet<RtcTimeSync> LastReadedTicks { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public HashSet<RtcTimeSync> LastMessageTicks { get; set; }

        /// <summary>
        /// The key is presumably RtcChunkBase.Id. The values are Current indices.
        /// </summary>
        [System.Reflection.Obfuscation(Exclude = true)]
        public Dictionary<string, int[]> ReceivedChunks { get; set; }
    }

    /// <summary>
    /// Holds the same four fields as RtcMessageRequest.
    /// </summary>
    internal class RtcNoLongerInGroup
    {
        [System.Reflection.Obfuscation(Exclude = true)]
        public bool IsSender { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public long TimeTicks { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public MessageType Type { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public string GroupId { get; set; }
    }

    /// <summary>
    /// DeletedPosts is a set, so a repeated id is held once. NewPosts is a list and keeps
    /// duplicates and order.
    /// </summary>
    internal class RtcPosts
    {
        [System.Reflection.Obfuscation(Exclude = true)]
        public HashSet<string> DeletedPosts { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public List<SinglePost> NewPosts { get; set; }
    }

    /// <summary>
    /// Acknowledges one message. Zero in SentTicks or ReadedTicks means that stage has not been
    /// reached, which is the long default.
    /// </summary>
    internal class RtcMessageAck
    {
        /// <summary>
        /// Carries an Id together with the IsSender, GroupId, TimeTicks and Type fields that
        /// RtcMessageRequest also uses.
        /// </summary>
        [System.Reflection.Obfuscation(Exclude = true)]
        public string Id { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public bool IsSender { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public string GroupId { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public long SentTicks { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public long TimeTicks { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public long ReadedTicks { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public MessageType Type { get; set; }
    }
}
