/*
 * Exchanges chat data with one remote peer and decides which messages and media may cross.
 * Outgoing payloads pass through GetSendMessages, which turns blocked media into announcements,
 * sends small files inline and slices large ones into numbered chunks, and through GetSendQueue,
 * which wraps long serialized strings into chunk envelopes. Incoming text goes through
 * HandleReceivedChunks for reassembly, then HandleStandardMessages dispatches it by type to save,
 * acknowledge, request or mark messages as sent or read. Per-message transfer permissions sit in
 * two static sets shared by every instance, under keys "userId_friendId_ticks_type_True/False",
 * while progress and chunk records belong to each instance.
 */
using System;
using System.Collections.Concurrent;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Text;
using Torrobex.Common;
using Torrobex.Concurrent;
using Torrobex.Data;
using Torrobex.Json;
using Torrobex.Logs;
using Torrobex.Security;
using Torrobex.Shared;

namespace Torrobex.Communication
{
    internal class DataHelper
    {
        /// <summary>
        /// Slice size used for both file bytes and string characters (44 × 1024). A 100000-byte
        /// file becomes ceil(100000 / 45056) = 3 chunks.
        /// </summary>
        private readonly int splitBytes = 45056;
        /// <summary>
        /// Inline limit of 10 MiB; media files below it (half of it for web peers) travel whole in
        /// one message unless ChunksOnly is set.
        /// </summary>
        private readonly int ramBytes = 10485760;

        private readonly string TAG = "DataHelper";
        /// <summary>
        /// Cache piece names get a leading dot before this prefix; see GetCacheFilename.
        /// </summary>
        private readonly string ChunkPrefix = "chunk_";

        /// <summary>
        /// Reassembly buffer for RtcChunk envelopes, mapping chunk id to (1-based index → text
        /// fragment). An entry is removed as soon as its last fragment arrives and the text is
        /// rebuilt.
        /// </summary>
        private readonly ConcurrentDictionary<string, ConcurrentDictionary<int, string>> messageChunks = new();
        /// <summary>
        /// Progress id → stored percent. Values below 100 are stored one higher than computed, and
        /// the entry is removed at 100, so a finished or unknown transfer reads as 0.
        /// </summary>
        internal readonly ConcurrentDictionary<string, int> Progress = new();
        /// <summary>
        /// Message id → indices of file chunks already written to cache; GetSyncDatas sends a copy
        /// to the peer. The bag does not drop duplicates, so writers check Contains first.
        /// </summary>
        internal readonly ConcurrentDictionary<string, ConcurrentBag<int>> ReceivedChunks = new();
        /// <summary>
        /// Chunk indices listed here for a message id are skipped when GetSendMessages yields file
        /// chunks.
        /// </summary>
        internal readonly ConcurrentDictionary<string, ConcurrentHashSet<int>> SendedChunks = new();

        internal static readonly int WebDelay = 10000;
        /// <summary>
        /// Static, so every DataHelper instance sees the same grants; the key suffix "_True" marks
        /// a local grant and "_False" a remote one.
        /// </summary>
        internal static readonly ConcurrentHashSet<string> AllowedUploads = new();
        internal static readonly ConcurrentHashSet<string> RequestedDownloads = new();

        /// <summary>
        /// For web peers the remote permission check passes for every type and the inline file
        /// limit is halved.
        /// </summary>
        private readonly bool web;
        private readonly IDataPeer peer;
        private readonly ImageFileUIHelper ifUIHelper;

        /// <summary>
        /// When true, media of any size is sent in chunks instead of inline.
        /// </summary>
        internal bool ChunksOnly { get; set; }
        /// <summary>
        /// This side's media flags; GetSyncDatas sends them as AllowedDatas and CanLocalSendReceive
        /// reads them.
        /// </summary>
        internal DataUsage LocalDataUsage { get; set; }
        /// <summary>
        /// The other side's media flags, read by CanRemoteSendReceive.
        /// </summary>
        internal DataUsage RemoteDataUsage { get; set; }

        internal DataHelper(IDataPeer peer, bool web)
        {
            this.web = web;
            this.peer = peer;
            LocalDataUsage = new DataUsage();
            RemoteDataUsage = new DataUsage();
            ifUIHelper = new ImageFileUIHelper();
        }

        /// <summary>
        /// Builds the hidden cache path for one received chunk, e.g. directory "cache" and name
        /// "abc_3" give "cache/.chunk_abc_3". HandleReceivedMessages uses the same name to write a
        /// piece and later to read and delete it.
        /// </summary>
        internal string GetCacheFilename(string cacheDirectory, string filename)
        {
            return Path.Combine(cacheDirectory, "." + ChunkPrefix + filename);
        }

        /// <summary>
        /// Answers a GetMessage request; async void, so the sender does not wait for it and
        /// exceptions are not returned. If the database has no such message the reply is
        /// NotExisting, echoing the requested ticks and group so the requester can tell which
        /// message it was.
        /// </summary>
        internal async void SendRequestedMessage(RtcMessageRequest request)
        {
            var message = await MessagesDb.GetMessageToSend(peer.Users, request).ConfigureAwait(false);
            if (message == null)
            {
                await peer.SendMessage(
                    RtcDataType.NotExisting,
                    new RtcTimeSync { LastTicks = request.TimeTicks, GroupId = request.GroupId }
                ).ConfigureAwait(false);
            }
            else
            {
                var requestMessage = new DetailChat(null, peer.Users) { TimeTicks = request.TimeTicks, Type = request.Type };
                // Grants a remote-side download for this exact users/ticks/type key (suffix
                // False), which makes CanRemoteSendReceive true for it even when RemoteDataUsage
                // forbids that media type.
                AddToRequestedDownloads(requestMessage, false);
                await peer.SendMessage(RtcDataType.ChatMessage, CommClientHelper.CreateChatMessageToSend(new List<ChatMessage>{ message }, false)).ConfigureAwait(false);
            }
        }

        /// <summary>
        /// Pushes messages the peer has not yet seen after last.LastTicks in last.GroupId. With
        /// newVersion, unsent media messages are not pushed. The peer is asked whether it has them,
        /// and it answers with an ack or with a GetMessage request.
        /// </summary>
        internal async void SyncMessages(RtcTimeSync last, bool newVersion)
        {
            var datas = await MessagesDb.GetUnsyncedMessages(peer.Users, last.GroupId, last.LastTicks).ConfigureAwait(false);
            if (datas.Count > 0)
            {
                var messagesToAsk = new List<ChatMessage>();
                var messagesToSend = new List<ChatMessage>();

                foreach (var message in datas)
                {
                    if (message.Sent == 0 && newVersion && ConversationHelper.IsMediaMessage(message.Type))
                    {
                        messagesToAsk.Add(message);
                    }
                    else
                    {
                        messagesToSend.Add(message);
                    }
                }

                // All pushable messages go in one ChatMessage batch; nothing is sent when the list
                // is empty.
                if (messagesToSend.Count > 0)
                {
                    await peer.SendMessage(RtcDataType.ChatMessage, CommClientHelper.CreateChatMessageToSend(messagesToSend, false)).ConfigureAwait(false);
                }
                
                if (messagesToAsk.Count > 0)
                {
                    var toAsk = CommClientHelper.CreateChatMessageToSend(messagesToAsk, false);
                    // One MessageExists query per media message; each is fire-and-forget.
                    foreach (var message in toAsk)
                    {
                        SendAskMessageExists(message);
                    }
                }
            }
        }

        /// <summary>
        /// Marks the peer's messages up to LastTicks as read. LastTicks 0 skips the database call,
        /// and the UI is notified only when at least one row changed.
        /// </summary>
        internal async void HandleReaded(RtcTimeSync read)
        {
            if (read.LastTicks > 0 && await MessagesDb.SetUsersMessageAsRead(peer.Users, read.LastTicks, read.GroupId).ConfigureAwait(false) > 0 )
            {
                FormOrNoteHelper.OnMessageStateChanged(peer.Users, read.GroupId, MessageState.Readed, true, true);
            }
        }

        /// <summary>
        /// Returns 0 for ids with no entry, which also covers transfers that reached 100%, since
        /// SetProgress removes them.
        /// </summary>
        internal int GetProgress(string progressId)
        {
            if (!Progress.TryGetValue(progressId, out var percent))
            {
                return 0;
            }
            return percent;
        }

        internal int GetProgress(DetailChat message)
        {
            return GetProgress(GetProgressId(message.Type, message.TimeTicks, message.IsSender));
        }

        /// <summary>
        /// Key example: user "u1", friend "f1", ticks 5, Picture, local true give
        /// "u1_f1_5_Picture_True".
        /// </summary>
        internal static bool IsAllowedUpload(PeerUsers users, long timeTicks, MessageType typeToAllow, bool local)
        {
            var key = string.Format("{0}_{1}", GetMessageId(users.UserId, users.FriendId, timeTicks, typeToAllow), local);
            return AllowedUploads.Contains(key);
        }

        /// <summary>
        /// Adds a one-off permission for one message; the key includes the local flag, so a local
        /// and a remote grant for the same message are separate entries.
        /// </summary>
        internal static void AddToAllowedUploads(DetailChat message, bool local)
        {
            var key = string.Format("{0}_{1}", GetMessageId(message.Users.UserId, message.Users.FriendId, message.TimeTicks, message.Type), local);
            if (!AllowedUploads.Contains(key))
            {
                AllowedUploads.TryAdd(key);
            }
        }

        internal static void RemoveAllowedUploads(DetailChat message, bool local)
        {
            var key = string.Format("{0}_{1}", GetMessageId(message.Users.UserId, message.Users.FriendId, message.TimeTicks, message.Type), local);
            if (AllowedUploads.Contains(key))
            {
                AllowedUploads.TryRemove(key);
            }
        }

        /// <summary>
        /// Same key scheme as the upload set, but checked against RequestedDownloads.
        /// </summary>
        internal static bool IsRequestedDownload(PeerUsers users, long timeTicks, MessageType typeToAllow, bool local)
        {
            var key = string.Format("{0}_{1}", GetMessageId(users.UserId, users.FriendId, timeTicks, typeToAllow), local);
            return RequestedDownloads.Contains(key);
        }

        internal static void AddToRequestedDownloads(DetailChat message, bool local)
        {
            var key = string.Format("{0}_{1}", GetMessageId(message.Users.UserId, message.Users.FriendId, message.TimeTicks, message.Type), local);
            if (!RequestedDownloads.Contains(key))
            {
                RequestedDownloads.TryAdd(key);
            }
        }

        internal static void RemoveRequestedDownloads(DetailChat message, bool local)
        {
            var key = string.Format("{0}_{1}", GetMessageId(message.Users.UserId, message.Users.FriendId, message.TimeTicks, message.Type), local);
            if (RequestedDownloads.Contains(key))
            {
                RequestedDownloads.TryRemove(key);
            }
        }

        /// <summary>
        /// Same test as CanSendMessage, but with explicit users instead of the peer's own.
        /// </summary>
        internal bool BothCanSendReceive(PeerUsers users, long timeTicks, MessageType typeToAllow)
        {
            var local = CanLocalSendReceive(users, timeTicks, typeToAllow);
            var remote = CanRemoteSendReceive(users, timeTicks, typeToAllow);
            return local && remote;
        }

        /// <summary>
        /// Builds the snapshot sent to a peer when syncing. helper may be null; then default
        /// DataUsage flags and an empty received-chunk map are sent. Posts are included only when
        /// this user follows the friend, otherwise the field stays null.
        /// </summary>
        internal static async System.Threading.Tasks.Task<RtcSynchronize> GetSyncDatas(PeerUsers users, DataHelper helper)
        {
            var groupIds = await GroupsDb.GetGroupIds(users).ConfigureAwait(false);
            var following = await FriendsDb.DoIFollowing(users).ConfigureAwait(false);
            var syncDatas = new RtcSynchronize
            {
                NewVersion = true,
                ChunksOnly = false,
                ReceivedChunks = new Dictionary<string, int[]>(),
                AllowedDatas = helper == null? new DataUsage() : helper.LocalDataUsage,
                SaveLastSeen = await SettingsDb.GetBoolValueAsync(users.UserId, "", SettingsDb.SHOWLASTSEEN, true),
                Groups = await GroupsDb.GetGroups(users).ConfigureAwait(false),
                LastProfile = await AccountsDb.GetLastUpdated(users.UserId).ConfigureAwait(false),
                Posts = following? await PostsDb.GetPostSync(users).ConfigureAwait(false) : null,
                LastReadedTicks = await MessagesDb.GetLastMessageReaded(users, groupIds).ConfigureAwait(false),
                LastMessageTicks = await MessagesDb.GetLastReceivedMessage(users, groupIds).ConfigureAwait(false),
            };

            // Copies each partially received file's chunk indices so the peer can tell which
            // pieces already arrived.
            if (helper != null)
            {
                foreach (var id in helper.ReceivedChunks.Keys)
                {
                    syncDatas.ReceivedChunks.Add(id, helper.ReceivedChunks[id].ToArray());
                }
            }

            return syncDatas;
        }

        /// <summary>
        /// Turns a chunk count into a whole percent and raises a UI event only when SetProgress
        /// reports a change, e.g. current 2 of 3 chunks gives trunc(66.67) = 66. Receiving progress
        /// is stored under MessageType.File whatever the real type, and sending progress under the
        /// real type.
        /// </summary>
        internal void ShowProgress(MessageType progressType, long timeTicks, bool isSender, int chunks, int current, string groupId)
        {
            var percent = Convert.ToInt32(Math.Truncate(Convert.ToDouble(current) / Convert.ToDouble(chunks) * Convert.ToDouble(100)));
            var progressId = GetProgressId(isSender ? progressType : MessageType.File, timeTicks, isSender);
            if (SetProgress(progressId, percent))
            {
                FormOrNoteHelper.OnProgress(peer.Users, groupId, progressType, timeTicks, isSender, progressId, percent == 100);
            }
        }

        /// <summary>
        /// Example: Video, ticks 5, sender true give "Video_5_True".
        /// </summary>
        internal static string GetProgressId(MessageType progressType, long timeTicks, bool isSender)
        {
            return $"{progressType}_{timeTicks}_{isSender}";
        }

        internal static string GetMessageId(string userId, string friendId, long timeTicks, MessageType typeForId)
        {
            return $"{userId}_{friendId}_{timeTicks}_{typeForId}";
        }

        /// <summary>
        /// Decides whether the peer side permits this media message. Non-media types always pass,
        /// and so does every type on web peers. For File, Audio, Video and Picture either the
        /// peer's type flag or a one-off grant is needed: a requested download or an allowed upload
        /// under the key ending in "_False".
        /// </summary>
        internal bool CanRemoteSendReceive(PeerUsers users, long timeTicks, MessageType typeToAllow)
        {
            if (web)
            {
                return true;
            }
            var key = string.Format("{0}_{1}", GetMessageId(users.UserId, users.FriendId, timeTicks, typeToAllow), false);
            switch (typeToAllow)
            {
                case MessageType.File:
                    return RemoteDataUsage.Files || RequestedDownloadsOrAllowedUploads(key);
                case MessageType.Audio:
                    return RemoteDataUsage.Audio || RequestedDownloadsOrAllowedUploads(key);
                case MessageType.Video:
                    return RemoteDataUsage.Video || RequestedDownloadsOrAllowedUploads(key);
                case MessageType.Picture:
                    return RemoteDataUsage.Images || RequestedDownloadsOrAllowedUploads(key);
                default:
                    return true;
            }
        }

        /// <summary>
        /// Decides whether this side permits the message. Control peers pass everything. For media,
        /// the local type flag or an AllowedUploads entry ending in "_True" is needed;
        /// RequestedDownloads is not consulted here.
        /// </summary>
        internal bool CanLocalSendReceive(PeerUsers users, long timeTicks, MessageType typeToAllow)
        {
            if(peer.Type == PeerType.Control)
            {
                return true;
            }
            var key = string.Format("{0}_{1}", GetMessageId(users.UserId, users.FriendId, timeTicks, typeToAllow), true);
            switch (typeToAllow)
            {
                case MessageType.File:
                    return LocalDataUsage.Files || AllowedUploads.Contains(key);
                case MessageType.Audio:
                    return LocalDataUsage.Audio || AllowedUploads.Contains(key);
                case MessageType.Video:
                    return LocalDataUsage.Video || AllowedUploads.Contains(key);
                case MessageType.Picture:
                    return LocalDataUsage.Images || AllowedUploads.Contains(key);
                default:
                    return true;
            }
        }

        /// <summary>
        /// Lazy iterator that yields serialized RtcData strings. Permission checks, message
        /// mutation, file reads and progress events run only while the result is enumerated, and
        /// again on each further enumeration.
        /// </summary>
        internal IEnumerable<string> GetSendMessages(RtcDataType dataType, object sendDatas)
        {
            if (Globals.DebugConnections)
            {
                LogHelper.Debug(TAG + " - GetSendMessages", $"Peer {peer.Type} send message \"{dataType}\" to peer {peer.Users}.", false);
            }

            // Only a ChatMessage payload given as a HashSet of RtcChatMessage is handled per
            // message; any other payload is serialized whole at the end.
            if (dataType == RtcDataType.ChatMessage && sendDatas is HashSet<RtcChatMessage> datas)
            {
                foreach (var message in datas)
                {
                    // A message either side does not permit is never sent as is. If this side
                    // permits it but the peer does not, it is replaced by an Announcement
                    // describing the file; the receiver stores it and grants the download on its
                    // side. If this side does not permit it, the message is dropped.
                    if (!CanSendMessage(message))
                    {
                        if (CanLocalSendReceive(peer.Users, message.TimeTicks, message.Type))
                        {
                            var filename = GetMediaFilename(message);
                            if (!string.IsNullOrWhiteSpace(filename) && File.Exists(filename))
                            {
                                bool isRecorded = false;
                                var fileInfo = new FileInfo(filename);
                                if (message.Type == MessageType.Audio)
                                {
                                    // Only audio carries the recorded flag; other types keep
                                    // false.
                                    var mediaItem = JsonHelper.ConvertToObject<MediaItem>(message.Message);
                                    isRecorded = mediaItem.Recorded;
                                }

                                // The message object from the set is overwritten in place, so
                                // after enumeration it holds the announcement JSON and type. Audio
                                // gets no preview; other media get a 352×220 image preview.
                                message.Message = JsonHelper.ConvertToJson(new Announcement
                                {
                                    Type = message.Type,
                                    Recorded = isRecorded,
                                    FileSize = fileInfo.Length,
                                    Filename = GetOriginaleFilename(message),
                                    Preview = message.Type == MessageType.Audio ? null : ifUIHelper.GetImageAsArray(message.Type, filename, 352, 220, false)
                                });
                                message.Type = MessageType.Announcement;

                                yield return CreateRtcMessageToSend(dataType, message);
                            }
                        }
                        continue;
                    }

                    // Text and other non-media messages are sent unchanged.
                    if (!ConversationHelper.IsMediaMessage(message.Type))
                    {
                        yield return CreateRtcMessageToSend(dataType, message);
                        continue;
                    }

                    var filename2 = GetMediaFilename(message);
                    // A media message whose file is missing or whose name resolves outside the
                    // conversation folder is skipped without notice.
                    if (string.IsNullOrWhiteSpace(filename2) || !File.Exists(filename2))
                    {
                        continue;
                    }

                    var fileInfo2 = new FileInfo(filename2);
                    long filelength = fileInfo2.Length;

                    // Example: a 3 MB picture to a non-web peer with ChunksOnly off is sent inline
                    // as one message with Chunks = 1 and the whole file in FileChunk.
                    var ram = web ? ramBytes / 2 : ramBytes;
                    if (filelength < ram && !ChunksOnly)
                    {
                        message.Chunks = 1;
                        message.FileChunk = File.ReadAllBytes(filename2);
                        yield return CreateRtcMessageToSend(dataType, message);
                        continue;
                    }

                    int chunkCount = 0;
                    IEnumerable<byte[]> chunks = null;

                    // The Id gets a hash of the ticks appended, comma-separated from any existing
                    // content, e.g. "a,b" becomes "a,b,<hash>" and an empty Id becomes just the
                    // hash. The receiver names its cache pieces after this Id and splits it on
                    // commas for Control peers, so the result must stay stable across all chunks.
                    if (!String.IsNullOrWhiteSpace(message.Id))
                    {
                        message.Id += ",";
                    }

                    message.Id += Crypt.HashIt(message.TimeTicks.ToString());

                    // A failure to start splitting is logged and the message is skipped, as chunks
                    // stays null.
                    try
                    {
                        chunks = SplitFile(filename2, splitBytes);
                    }
                    catch (Exception ex)
                    {
                        chunks = null;
                        LogHelper.Debug(TAG + " - GetSendMessages", ex.Message + "\r\n" + ex.StackTrace, false);
                    }

                    if (chunks != null)
                    {
                        bool chunksSended = false;
                        // Total is computed from the file length before iteration, e.g. 12,000,000
                        // bytes / 45056 = 266.3, rounded up to 267, so the last chunk may be
                        // shorter.
                        message.Chunks = Convert.ToInt32(Math.Ceiling((double)filelength / (double)splitBytes));
                        foreach (var chunk in chunks)
                        {
                            ++chunkCount;
                            chunksSended = true;
                            // The same message object is reused for every chunk. Serialization
                            // inside CreateRtcMessageToSend happens before the next iteration
                            // overwrites FileChunk and Current, so each yielded string keeps its
                            // own chunk. Chunks listed in SendedChunks are skipped, but chunkCount
                            // still advances so the indices stay aligned.
                            if (!ChunkSended(message.Id, chunkCount))
                            {
                                ShowProgress(message.Type, message.TimeTicks, true, message.Chunks, chunkCount, message.GroupId);

                                message.FileChunk = chunk;
                                message.Current = chunkCount;
                                yield return CreateRtcMessageToSend(dataType, message);
                            }
                        }

                        // No chunk came from the file, which happens for an empty file reached
                        // with ChunksOnly set. The peer is then asked whether it already has the
                        // message.
                        if (!chunksSended)
                        {
                            SendAskMessageExists(message);
                        }
                    }
                }
                // Ends the iterator so a chat set is never also sent whole by the last line.
                yield break;
            }

            yield return CreateRtcMessageToSend(dataType, sendDatas);
        }

        /// <summary>
        /// Returns the chunk count GetSendQueue will produce for this text: strings under 65536
        /// characters go whole, and longer ones go in 45056-character slices, e.g. 100000
        /// characters give 3.
        /// </summary>
        internal int CalculateChunks(string message)
        {
            if (message.Length < 65536)
            {
                return 1;
            }
            return Convert.ToInt32(Math.Ceiling((double)message.Length / (double)splitBytes));
        }

        /// <summary>
        /// Lazy; text under 65536 characters is yielded as is. Longer text gets a fresh random id
        /// per call, and every slice is wrapped in an RtcChunk carrying that id, the total and a
        /// 1-based index, then enveloped as RtcDataType.Chunk. Lengths count UTF-16 characters, not
        /// bytes.
        /// </summary>
        internal IEnumerable<string> GetSendQueue(string message)
        {
            if (message.Length < 65536)
            {
                yield return message;
                yield break;
            }

            int chunkCount = 0;
            string chunkId = Guid.NewGuid().ToString("N");
            var chunks = SplitString(message, splitBytes);
            int sendChunksCount = Convert.ToInt32(Math.Ceiling((double)message.Length / (double)splitBytes));
            foreach (var chunk in chunks)
            {
                ++chunkCount;
                var chunkToSend = new RtcChunk
                {
                    Id = chunkId,
                    Chunks = sendChunksCount,
                    Current = chunkCount,
                    Datas = chunk,
                };
                yield return CreateRtcMessageToSend(RtcDataType.Chunk, chunkToSend);
            }
        }

        /// <summary>
        /// Returns non-chunk data unchanged. For a chunk it returns null until the last piece
        /// arrives, then returns the RtcData rebuilt from all pieces. A failure after the chunk is
        /// parsed is logged and also yields null.
        /// </summary>
        internal RtcData HandleReceivedChunks(RtcData datas)
        {
            if (datas != null && datas.Type == RtcDataType.Chunk)
            {
                try
                {
                    var chunk = JsonHelper.ConvertToObject<RtcChunk>(datas.Datas);
                    datas = null;

                    // Pieces may arrive in any order; a repeated index is ignored by TryAdd, so
                    // duplicates do not inflate the count.
                    if (!messageChunks.ContainsKey(chunk.Id))
                    {
                        messageChunks.TryAdd(chunk.Id, new ConcurrentDictionary<int, string>());
                    }
                    messageChunks[chunk.Id].TryAdd(chunk.Current, chunk.Datas);
                    // Assembly starts only when the count matches the announced total and this
                    // thread wins TryRemove, so a buffer is rebuilt once even if the last pieces
                    // arrive together.
                    if (messageChunks[chunk.Id].Count == chunk.Chunks &&
                        messageChunks.TryRemove(chunk.Id, out var value) && value != null)
                    {
                        var sb = new StringBuilder();
                        // Fragments are joined in index order 1..Count regardless of arrival
                        // order, matching the 1-based indices from GetSendQueue.
                        for (int i = 1; i <= value.Count; i++)
                        {
                            sb.Append(value[i]);
                        }
                        datas = JsonHelper.ConvertToObject<RtcData>(sb.ToString());
                    }
                }
                catch (Exception exc)
                {
                    LogHelper.Debug(TAG + " - MessageReceived - Chunks", exc.Message, false);
                }
            }

            return datas;
        }

        /// <summary>
        /// Dispatches reassembled data by type; types without a case are ignored.
        /// </summary>
        internal async System.Threading.Tasks.Task HandleStandardMessages(RtcData datas)
        {
            switch (datas.Type)
            {
                case RtcDataType.GetMessage:
                    // A GetMessage request is answered in the background by SendRequestedMessage.
                    var requested = JsonHelper.ConvertToObject<RtcMessageRequest>(datas.Datas);
                    if (requested != null)
                    {
                        SendRequestedMessage(requested);
                    }
                    break;

                case RtcDataType.ChatReceived:
                    var ack = JsonHelper.ConvertToObject<RtcMessageAck>(datas.Datas);
                    if (ack != null)
                    {
                        var cMessage = new ChatMessage
                        {
                            Type = ack.Type,
                            GroupId = ack.GroupId,
                            IsSender = ack.IsSender,
                            TimeTicks = ack.TimeTicks,
                            UserId = peer.Users.UserId,
                            FriendId = peer.Users.FriendId
                        };
                        // Acks from a Control peer are ignored beyond parsing.
                        if (peer.Type != PeerType.Control)
                        {
                            if (ack.SentTicks == 0)
                            {
                                // A missing sent time is taken from the read time, or from the
                                // current UTC time when that is 0 as well.
                                ack.SentTicks = ack.ReadedTicks == 0 ? DateTime.UtcNow.Ticks : ack.ReadedTicks;
                            }

                            // Once our own message is acknowledged, its one-off grants are
                            // withdrawn: the local upload (suffix True) and the remote requested
                            // download (suffix False).
                            if (ack.IsSender)
                            {
                                var allowedMessage = new DetailChat(null, peer.Users) { TimeTicks = ack.TimeTicks, Type = ack.Type };
                                RemoveAllowedUploads(allowedMessage, true);
                                RemoveRequestedDownloads(allowedMessage, false);
                            }

                            int saved = await MessagesDb.MarkMessageAsSent(cMessage, ack.SentTicks).ConfigureAwait(false);
                            if (saved > 0)
                            {
                                FormOrNoteHelper.OnMessageStateChanged(peer.Users, ack.GroupId, MessageState.Sent, true, true);
                            }
                            // Also records a read receipt carried in the ack; HandleReaded does
                            // nothing when ReadedTicks is 0.
                            HandleReaded(new RtcTimeSync { LastTicks = ack.ReadedTicks, GroupId = ack.GroupId });
                        }
                    }
                    break;

                case RtcDataType.ChatMessage:
                    var receivedMessage = JsonHelper.ConvertToObject<RtcChatMessage>(datas.Datas);
                    if (receivedMessage != null)
                    {
                        // IsSender is flipped for normal peers because the flag arrives from the
                        // other side's point of view; a Control peer shares this user's point of
                        // view, so the flag is kept.
                        var chatMessage = new ChatMessage
                        {
                            UserId = peer.Users.UserId,
                            Type = receivedMessage.Type,
                            Part = receivedMessage.Part,
                            Count = receivedMessage.Count,
                            Quote = receivedMessage.Quote,
                            FriendId = peer.Users.FriendId,
                            GroupId = receivedMessage.GroupId,
                            Lifetime = receivedMessage.Lifetime,
                            Broadcast = receivedMessage.Broadcast,
                            TimeTicks = receivedMessage.TimeTicks,
                            Forwarded = receivedMessage.Forwarded,
                            AllowShare = receivedMessage.AllowShare,
                            EditedTicks = receivedMessage.EditedTicks,
                            IsSender = peer.Type == PeerType.Control ? receivedMessage.IsSender : !receivedMessage.IsSender
                        };

                        // The quote's sender flag is flipped for every peer type, Control
                        // included.
                        if(chatMessage.Quote != null)
                        {
                            chatMessage.Quote.IsSender = !chatMessage.Quote.IsSender;
                        }

                        // A message already stored from a normal peer is acknowledged again
                        // without being reprocessed, so the peer stops resending it.
                        if (peer.Type != PeerType.Control && await MessagesDb.MessageExists(chatMessage).ConfigureAwait(false))
                        {
                            SendMessageAck(receivedMessage, false);
                        }
                        else if (await HandleReceivedMessages(receivedMessage, peer.Type == PeerType.Control).ConfigureAwait(false))
                        {
                            chatMessage.Message = receivedMessage.Message;
                            // For a Control peer the message is stored once per friend id taken
                            // from the message Id or the group members, skipping friends who
                            // already have it. Only the first friend that received a new copy gets
                            // the UI notification.
                            if (peer.Type == PeerType.Control)
                            {
                                PeerUsers noteUsers = null;
                                var friendIds = await GetFriendIds(receivedMessage.Id, receivedMessage.GroupId);

                                foreach (var friendId in friendIds)
                                {
                                    chatMessage.FriendId = friendId;
                                    if (!await MessagesDb.MessageExists(chatMessage).ConfigureAwait(false))
                                    {
                                        await MessagesDb.SaveMessage(chatMessage, false, false, true, null).ConfigureAwait(false);
                                        if (noteUsers == null)
                                        {
                                            noteUsers = new PeerUsers { UserId = peer.Users.UserId, FriendId = friendId };
                                        }
                                    }
                                }
                                SendMessageAck(receivedMessage, false);
                                if (noteUsers != null)
                                {
                                    FormOrNoteHelper.OnNewMessage(noteUsers, chatMessage.GroupId, false);
                                }
                            }

                            if (peer.Type != PeerType.Control)
                            {
                                // Captured before saving: true when the other side wrote the
                                // message.
                                bool newMessageReveived = !chatMessage.IsSender;

                                var read = await SettingsDb.GetGlobalBoolValueAsync(SettingsDb.SENDREADED, true).ConfigureAwait(false);
                                // A read receipt is given only when the read-receipt setting
                                // (default true) is on and the conversation is currently read by
                                // this user.
                                var isReaded = read && ChatHelper.IsReaded(peer.Users, receivedMessage.GroupId);
                                // Messages this side wrote are saved as read.
                                if (await MessagesDb.SaveMessage(chatMessage, isReaded || chatMessage.IsSender, true, web, null).ConfigureAwait(false))
                                {
                                    // An announcement is not acknowledged. Instead it grants a
                                    // remote-side permission for the announced type and the same
                                    // ticks, so CanRemoteSendReceive on this side passes for that
                                    // message.
                                    if (receivedMessage.Type == MessageType.Announcement)
                                    {
                                        var announcement = JsonHelper.ConvertToObject<Announcement>(receivedMessage.Message);
                                        if (announcement != null)
                                        {
                                            var allowedMessage = new DetailChat(null, peer.Users) { Type = announcement.Type, TimeTicks = receivedMessage.TimeTicks };
                                            AddToAllowedUploads(allowedMessage, false);
                                        }
                                    }
                                    else
                                    {
                                        SendMessageAck(receivedMessage, isReaded);

                                        // The remote-side upload grant (suffix False) and the
                                        // local requested download (suffix True) for this message
                                        // are withdrawn once it has been saved.
                                        if (receivedMessage.IsSender)
                                        {
                                            var allowedMessage = new DetailChat(null, peer.Users) { Type = receivedMessage.Type, TimeTicks = receivedMessage.TimeTicks };
                                            RemoveAllowedUploads(allowedMessage, false);
                                            RemoveRequestedDownloads(allowedMessage, true);
                                        }
                                    }
                                }

                                if (newMessageReveived)
                                {
                                    // The last argument is true only for messages that were never
                                    // edited.
                                    FormOrNoteHelper.OnNewMessage(peer.Users, receivedMessage.GroupId, receivedMessage.EditedTicks == 0);
                                }
                            }
                        }
                    }
                    break;

                case RtcDataType.ChatRead:
                    var read1 = JsonHelper.ConvertToObject<RtcTimeSync>(datas.Datas);
                    if (read1 != null)
                    {
                        HandleReaded(read1);
                    }
                    break;

                // The peer asks whether this side already stores a message. It gets an ack if so;
                // otherwise this side requests the message, and the peer answers with
                // SendRequestedMessage.
                case RtcDataType.MessageExists:
                    var askedMessage = JsonHelper.ConvertToObject<RtcChatMessage>(datas.Datas);
                    if (askedMessage != null)
                    {
                        var chatMessage = new ChatMessage
                        {
                            Type = askedMessage.Type,
                            UserId = peer.Users.UserId,
                            GroupId = askedMessage.GroupId,
                            FriendId = peer.Users.FriendId,
                            IsSender = !askedMessage.IsSender,
                            TimeTicks = askedMessage.TimeTicks,
                        };

                        if (await MessagesDb.MessageExists(chatMessage).ConfigureAwait(false))
                        {
                            SendMessageAck(askedMessage, false);
                        }
                        else
                        {
                            SendGetMessage(askedMessage);
                        }
                    }

                    break;
            }
        }

        /// <summary>
        /// Wraps any payload in the RtcData envelope and serializes it; every outgoing string in
        /// this class passes through here.
        /// </summary>
        private static string CreateRtcMessageToSend(RtcDataType dataType, object sendDatas)
        {
            return JsonHelper.ConvertToJson(new RtcData { Type = dataType, Datas = sendDatas });
        }

        /// <summary>
        /// Example: 100000 characters with size 45056 give slices of 45056, 45056 and 9888.
        /// </summary>
        private static IEnumerable<string> SplitString(string stringToSplit, int chunkSize)
        {
            for (int i = 0; i < stringToSplit.Length; i += chunkSize)
            {
                yield return stringToSplit.Substring(i, Math.Min(chunkSize, stringToSplit.Length - i));
            }
        }

        /// <summary>
        /// Resolves where a received media file goes, choosing the conversation folder by
        /// direction. A name that resolves outside that folder, e.g. "../x", yields null and an
        /// empty target. Unparsable JSON also leaves the target empty.
        /// </summary>
        private static MediaItem GetTargetFilename(string message, bool isSender, out string targetFilename)
        {
            targetFilename = string.Empty;
            var media = JsonHelper.ConvertToObject<MediaItem>(message);
            if (media != null)
            {
                var conversationFolder = ConversationHelper.GetConversationFolder(isSender, true);
                targetFilename = Path.Combine(conversationFolder, media.Filename);
                if (!IsInsideFolder(conversationFolder, targetFilename))
                {
                    targetFilename = string.Empty;
                    return null;
                }
            }

            return media;
        }

        /// <summary>
        /// Compares normalized absolute paths. A trailing separator is added so that folder "/a/b"
        /// does not match "/a/bc/file". An empty folder means the current directory, and the
        /// comparison is case-sensitive.
        /// </summary>
        private static bool IsInsideFolder(string folder, string path)
        {
            var baseFolder = Path.GetFullPath(string.IsNullOrEmpty(folder) ? "." : folder);
            if (!baseFolder.EndsWith(Path.DirectorySeparatorChar))
            {
                baseFolder += Path.DirectorySeparatorChar;
            }
            return !string.IsNullOrEmpty(path) && Path.GetFullPath(path).StartsWith(baseFolder, StringComparison.Ordinal);
        }

        /// <summary>
        /// Writes one received piece. An existing file is left untouched and still counts as
        /// success, so a repeated chunk is harmless. An empty filename throws and yields false.
        /// </summary>
        async private System.Threading.Tasks.Task<bool> WriteChunk(string filename, RtcChatMessage receivedMessage)
        {
            bool withSuccess = true;
            try
            {
                if (!File.Exists(filename))
                {
                    await File.WriteAllBytesAsync(filename, receivedMessage.FileChunk).ConfigureAwait(false);
                }
            }
            catch (Exception ex)
            {
                withSuccess = false;
                LogHelper.Debug(TAG + " - WriteChunk", ex.Message, false);
            }
            return withSuccess;
        }

        /// <summary>
        /// Lazy: the file is opened on first enumeration and stays open until enumeration ends or
        /// the enumerator is disposed. Each slice is read from its absolute offset, e.g. offsets 0,
        /// 45056, 90112.
        /// </summary>
        static private IEnumerable<byte[]> SplitFile(string filename, int chunkSize)
        {
            using var file = File.OpenRead(filename);
            for (int i = 0; i < file.Length; i += chunkSize)
            {
                var right = (int)Math.Min(chunkSize, file.Length - i);
                var arr = new byte[right];

                file.Seek(i, SeekOrigin.Begin);
                file.Read(arr, 0, right);
                yield return arr;
            }
        }

        /// <summary>
        /// Takes the full key including the suffix; a grant in either set is enough.
        /// </summary>
        private static bool RequestedDownloadsOrAllowedUploads(string messageId)
        {
            return RequestedDownloads.Contains(messageId) || AllowedUploads.Contains(messageId);
        }

        /// <summary>
        /// Returns whether a UI update is due. At 100 the entry is removed and true is returned.
        /// Below 100 the stored value is percent + 1: a first entry returns false, and later calls
        /// return true only when the value changes, e.g. 0% stores 1 (false), 0% again (false),
        /// then 1% stores 2 (true).
        /// </summary>
        private bool SetProgress(string progressId, int percent)
        {
            bool send = false;
            if (percent == 100)
            {
                send = true;
                if (Progress.ContainsKey(progressId))
                {
                    Progress.TryRemove(progressId, out var value);
                }
            }
            else
            {
                percent++;
                if (!Progress.ContainsKey(progressId))
                {
                    Progress.TryAdd(progressId, percent);
                }
                else
                {
                    send = percent != Progress[progressId];
                    Progress[progressId] = percent;
                }
            }
            return send;
        }

        /// <summary>
        /// Asks the peer to send the message described by askedMessage; the IsSender flag is passed
        /// back as received, not flipped.
        /// </summary>
        async private void SendGetMessage(RtcChatMessage askedMessage)
        {
            await peer.SendMessage(RtcDataType.GetMessage, new RtcMessageRequest
            {
                Type = askedMessage.Type,
                GroupId = askedMessage.GroupId,
                IsSender = askedMessage.IsSender,
                TimeTicks = askedMessage.TimeTicks
            }).ConfigureAwait(false);
        }

        /// <summary>
        /// False when nothing is recorded for the id.
        /// </summary>
        private bool ChunkSended(string id, int current)
        {
            return SendedChunks.ContainsKey(id) && SendedChunks[id].Contains(current);
        }

        /// <summary>
        /// Checks both sides with the peer's own users; a message passes only if both checks pass.
        /// </summary>
        private bool CanSendMessage(RtcChatMessage message)
        {
            var local = CanLocalSendReceive(peer.Users, message.TimeTicks, message.Type);
            var remote = CanRemoteSendReceive(peer.Users, message.TimeTicks, message.Type);
            return local && remote;
        }

        /// <summary>
        /// Asks the peer whether it already has this message, with the current UTC time as
        /// SentTicks.
        /// </summary>
        async private void SendAskMessageExists(RtcChatMessage message)
        {
            var askMessage = new RtcMessageAck
            {
                Type = message.Type,
                GroupId = message.GroupId,
                IsSender = message.IsSender,
                TimeTicks = message.TimeTicks,
                SentTicks = DateTime.UtcNow.Ticks
            };
            await peer.SendMessage(RtcDataType.MessageExists, askMessage).ConfigureAwait(false);
        }

        /// <summary>
        /// Finds the outgoing media file for a message, picking the folder by the message's own
        /// IsSender flag. Returns an empty string when the JSON does not parse or the name resolves
        /// outside the folder.
        /// </summary>
        private static string GetMediaFilename(RtcChatMessage message)
        {
            var filename = string.Empty;
            var conversationFolder = ConversationHelper.GetConversationFolder(message.IsSender, true);
            var media = JsonHelper.ConvertToObject<MediaItem>(message.Message);
            if (media != null)
            {
                filename = Path.Combine(conversationFolder, media.Filename);
                if (!IsInsideFolder(conversationFolder, filename))
                {
                    filename = string.Empty;
                }
            }
            return filename;
        }

        /// <summary>
        /// Original display name of the media, or empty when the JSON does not parse.
        /// </summary>
        private static string GetOriginaleFilename(RtcChatMessage message)
        {
            var media = JsonHelper.ConvertToObject<MediaItem>(message.Message);
            if (media != null)
            {
                return media.Original;
            }
            return string.Empty;
        }

        /// <summary>
        /// Returns true when the message may be saved. Group messages from non-members are refused
        /// with a NoLongerInGroup reply unless broadcast, and non-media passes at once.
        /// Single-chunk media is written straight to its target. Multi-chunk media is cached piece
        /// by piece and succeeds only when the final piece completes the file, after which picture
        /// size detection and the optional gallery copy run.
        /// </summary>
        async private System.Threading.Tasks.Task<bool> HandleReceivedMessages(RtcChatMessage receivedMessage, bool fromControl)
        {
            var canHandled = false;
            if (!string.IsNullOrWhiteSpace(receivedMessage.GroupId) && !receivedMessage.Broadcast &&
                !await GroupsDb.AmIAGroupMember(peer.Users.UserId, receivedMessage.GroupId).ConfigureAwait(false) )
            {
                SendNoLongerInGroup(receivedMessage);
                return false;
            }

            var isMediaMessage = ConversationHelper.IsMediaMessage(receivedMessage.Type);
            canHandled = !isMediaMessage;
            if (isMediaMessage)
            {
                MediaItem media = null;
                string targetFilename = string.Empty;
                if (receivedMessage.Chunks == 1)
                {
                    // The direction follows the same rule as IsSender in HandleStandardMessages:
                    // kept for Control peers, flipped otherwise.
                    media = GetTargetFilename(receivedMessage.Message, fromControl? receivedMessage.IsSender : !receivedMessage.IsSender, out targetFilename);
                    canHandled = await WriteChunk(targetFilename, receivedMessage).ConfigureAwait(false);
                }
                else
                {
                    var cacheDirectory = PlatformHelper.CacheDir;
                    var filename = GetCacheFilename(cacheDirectory, $"{receivedMessage.Id}_{receivedMessage.Current}");
                    // The cache name is built from the peer-supplied Id, so the path is checked
                    // against the cache folder before writing.
                    if (IsInsideFolder(cacheDirectory, filename) && await WriteChunk(filename, receivedMessage).ConfigureAwait(false))
                    {
                        if (!ReceivedChunks.ContainsKey(receivedMessage.Id))
                        {
                            ReceivedChunks.TryAdd(receivedMessage.Id, new ConcurrentBag<int>());
                        }
                        // Duplicate deliveries are not recorded twice, so the bag's Count equals
                        // the number of distinct pieces. That count drives both the progress
                        // percent and the completion test.
                        if (!ReceivedChunks[receivedMessage.Id].Contains(receivedMessage.Current))
                        {
                            ReceivedChunks[receivedMessage.Id].Add(receivedMessage.Current);
                        }
                        ShowProgress(receivedMessage.Type, receivedMessage.TimeTicks, false, receivedMessage.Chunks,
                            ReceivedChunks[receivedMessage.Id].Count, receivedMessage.GroupId);
                        if (ReceivedChunks[receivedMessage.Id].Count == receivedMessage.Chunks)
                        {
                            canHandled = true;
                            media = GetTargetFilename(receivedMessage.Message, fromControl ? receivedMessage.IsSender : !receivedMessage.IsSender, out targetFilename);

                            try
                            {
                                // File.Create truncates an existing target. An empty target name
                                // from a rejected path throws here and is caught, giving false.
                                using (var target = File.Create(targetFilename))
                                {
                                    for (int i = 1; i <= receivedMessage.Chunks; i++)
                                    {
                                        // After a missing piece, the remaining iterations copy
                                        // nothing, and the result stays false.
                                        if (canHandled)
                                        {
                                            filename = GetCacheFilename(cacheDirectory, $"{receivedMessage.Id}_{i}");
                                            if (!File.Exists(filename))
                                            {
                                                canHandled = false;
                                            }
                                            else
                                            {
                                                var buffer = await File.ReadAllBytesAsync(filename).ConfigureAwait(false);
                                                await target.WriteAsync(buffer).ConfigureAwait(false);
                                                // Each cache piece is deleted once appended, so a
                                                // failed assembly loses the pieces already copied.
                                                File.Delete(filename);
                                            }

                                            // After every 500th piece (500, 1000, …) a
                                            // HandleChunks notice with the message Id goes to the
                                            // peer.
                                            if (i % 500 == 0)
                                            {
                                                SendHandleChunks(receivedMessage);
                                            }
                                        }
                                    }
                                }
                            }
                            catch (Exception ex)
                            {
                                canHandled = false;
                                LogHelper.Debug(TAG + " - HandleReceivedMessages", ex.Message ?? "", false);
                            }

                            // The received-chunk record is dropped whether or not assembly
                            // succeeded.
                            ReceivedChunks.TryRemove(receivedMessage.Id, out var value);
                        }
                    }
                }

                // Post-processing runs only for a complete file whose target exists and whose
                // media JSON parsed.
                if (canHandled && media != null && File.Exists(targetFilename))
                {
                    if (receivedMessage.Type == MessageType.Picture)
                    {
                        // Dimensions are probed only when width or height is 0 or the gif flag is
                        // unknown. The message JSON is rewritten only when the probe found real
                        // dimensions.
                        if (media.Width == 0 || media.Height == 0 || media.Gif == null)
                        {
                            var info = await ImageFileUIHelper.GetMediasInfo(targetFilename);
                            if (info.Width != 0 && info.Height != 0)
                            {
                                media.Gif = info.IsGif;
                                media.Width = info.Width;
                                media.Height = info.Height;
                                receivedMessage.Message = JsonHelper.ConvertToJson(media);
                            }
                        }
                    }

                    // Only shareable media without a lifetime may be copied to the gallery, and
                    // only when the save-to-album setting (default false) is on.
                    if (receivedMessage.AllowShare && receivedMessage.Lifetime == 0)
                    {
                        var save = await SettingsDb.GetGlobalBoolValueAsync(SettingsDb.SAVERECEIVEDTOALBUM, false);
                        if (save)
                        {
                            await ifUIHelper.CopyToGallery(targetFilename, media.Original, MediaHelper.MessageToMediaType(receivedMessage.Type))
                                .ConfigureAwait(false);
                        }
                    }
                }
            }
            return canHandled;
        }

        /// <summary>
        /// Friend ids for a Control peer's message. An Id containing commas, or any message without
        /// a group, is split on commas, e.g. "a,b" gives ["a", "b"]. A group message with a
        /// single-part Id uses the group's members.
        /// </summary>
        async private System.Threading.Tasks.Task<List<string>> GetFriendIds(string id, string groupId)
        {
            var friendIds = new List<string>();
            if (string.IsNullOrWhiteSpace(groupId) || id.Contains(','))
            {
                friendIds.AddRange(id.Split(','));
            }
            else
            {
                var groupMembers = await GroupsDb.GetGroupMembers(peer.Users.UserId, groupId);
                friendIds.AddRange(groupMembers);
            }

            return friendIds;
        }

        /// <summary>
        /// Sends the message Id to the peer as a HandleChunks notice; fire-and-forget.
        /// </summary>
        async private void SendHandleChunks(RtcChatMessage message)
        {
            var chunk = new RtcHandleChunks
            {
                Id = message.Id
            };
            await peer.SendMessage(RtcDataType.HandleChunks, chunk).ConfigureAwait(false);
        }

        /// <summary>
        /// Tells the peer this user is not a member of the message's group, echoing type, group,
        /// ticks and sender flag.
        /// </summary>
        async private void SendNoLongerInGroup(RtcChatMessage message)
        {
            await peer.SendMessage(RtcDataType.NoLongerInGroup, new RtcNoLongerInGroup
            {
                Type = message.Type,
                GroupId = message.GroupId,
                IsSender = message.IsSender,
                TimeTicks = message.TimeTicks
            }).ConfigureAwait(false);
        }

        /// <summary>
        /// Acknowledges receipt, and read status too when readed is true and the read-receipt
        /// setting is still on. SentTicks is the current UTC time, and ReadedTicks equals it when
        /// read or is 0 otherwise; the receiver handles 0 as no read receipt.
        /// </summary>
        async private void SendMessageAck(RtcChatMessage message, bool readed)
        {
            if (readed)
            {
                readed = await SettingsDb.GetGlobalBoolValueAsync(SettingsDb.SENDREADED, true).ConfigureAwait(false);
            }

            var received = DateTime.UtcNow.Ticks;
            var read = readed ? received : 0;
            await peer.SendMessage(
                RtcDataType.ChatReceived,
                new RtcMessageAck
                {
                    Id = message.Id,
                    Type = message.Type,
                    SentTicks = received,
                    GroupId = message.GroupId,
                    ReadedTicks = read,
                    IsSender = message.IsSender,
                    TimeTicks = message.TimeTicks
                }
            ).ConfigureAwait(false);
        }
    }
}
