/*
 * Handles one peer connection's data channel. The constructor restores saved chunk-receipt state
 * from an encrypted cache file. HandleConnected sends a Synchronize message. HandleMessage decodes
 * each incoming JSON message, lets Helper reassemble chunks and process standard types, then
 * dispatches the rest to database updates, UI notifications or replies sent back through the peer.
 * Control connections skip the synchronization and friend bookkeeping. Dispose writes the chunk
 * state back to the cache, removes this user/friend pair's entries from the shared upload and
 * download sets, clears progress notifications and reports a null profile.
 */
using System;
using System.Collections.Concurrent;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Threading.Tasks;

using Torrobex.Data;
using Torrobex.Json;
using Torrobex.Logs;
using Torrobex.Security;
using Torrobex.Shared;

namespace Torrobex.Communication
{
    /// <summary>
    /// Owns one DataHelper for a single IDataPeer; the web and control flags fixed at construction
    /// decide which branches run for the handler's whole lifetime.
    /// </summary>
    internal class DataHandler : IDisposable
    {
        private readonly string TAG = "DataHandler";
        /// <summary>
        /// None of these static values is read inside this class; 12375000 × 8 gives the 99,000,000
        /// named in the note beside the maximum.
        /// </summary>
        internal static readonly int BUFFERDELAY = 100;
        internal static readonly long MINBUFFERSIZE = 65536; //64kB
        internal static readonly long MAXBUFFERSIZE = 12375000; //99MB/8
        /// <summary>
        /// Set from the remote Synchronize message; when true, disconnecting stores the friend's
        /// last-online time.
        /// </summary>
        private bool saveLastSeen = false;
        /// <summary>
        /// Static, so the default settings are written at most once per process across all
        /// handlers, and only when the data manager reports a new version.
        /// </summary>
        private static bool defaultUsageSetted = false;

        internal DataHelper Helper { get; private set; }

        private readonly IDataPeer peer;
        private readonly bool web;
        private readonly bool control;

        /// <summary>
        /// Helper must exist before ReadReceivedChunkes runs, because that method fills
        /// Helper.ReceivedChunks.
        /// </summary>
        internal DataHandler(IDataPeer peer, bool control, bool web)
        {
            this.web = web;
            this.peer = peer;
            this.control = control;
            Helper = new DataHelper(peer, web);
            ReadReceivedChunkes();
        }

        /// <summary>
        /// Saves received chunks first, while Helper still holds them, then clears shared static
        /// state that belongs to this user/friend pair.
        /// </summary>
        public void Dispose()
        {
            SaveReceivedChunkes();
            HashSet<string> removes = [];
            // Ids in the shared sets begin with "userId_friendId_"; for user "a" and friend "b"
            // the prefix is "a_b_", so "a_b_42" is removed but "a_bc_42" is not.
            string startsWith = peer.Users.UserId + "_" + peer.Users.FriendId + "_";
            foreach (string dataId in DataHelper.AllowedUploads)
            {
                if (dataId.StartsWith(startsWith, StringComparison.InvariantCulture))
                    removes.Add(dataId);
            }
            // Matches are gathered first and removed in a separate loop, not while the shared set
            // is being enumerated.
            foreach (string remove in removes)
            {
                DataHelper.AllowedUploads.TryRemove(remove);
            }

            // The same set is reused for the download pass, so it is emptied to keep upload ids
            // out of it.
            removes.Clear();
            foreach (string dataId in DataHelper.RequestedDownloads)
            {
                if (dataId.StartsWith(startsWith, StringComparison.InvariantCulture))
                    removes.Add(dataId);
            }
            foreach (string remove in removes)
            {
                DataHelper.RequestedDownloads.TryRemove(remove);
            }
            // Each mime type with tracked progress has its own up/down notification, and each one
            // is removed.
            foreach (string mimeType in Helper.Progress.Keys)
            {
                Globals.Notify.RemoveUpDownProgressNotification(peer.Users.UserId, peer.Users.FriendId, mimeType);
            }
            CommHelper.OnProfileReceived(peer.Users, null);
        }

        /// <summary>
        /// Runs only for data connections. It reports the connection change, deletes the pending
        /// must-connect entry, loads local data-usage settings into Helper, and sends the snapshot
        /// built by DataHelper.GetSyncDatas.
        /// </summary>
        internal async void HandleConnected()
        {
            if (!control)
            {
                CommHelper.OnConnectionChanged(peer.Users);
                await FriendsDb.DeleteMustConnectFriend(peer.Users).ConfigureAwait(false);
                SettingsHelper settingsHelper = new();
                // Defaults are applied before the data-usage settings are read, so the values
                // loaded next already include them.
                if (!defaultUsageSetted && Data.DataManager.Instance.IsNewVersion)
                {
                    defaultUsageSetted = true;
                    await settingsHelper.SetDefaultSettings().ConfigureAwait(false);
                }
                // Set before the sync snapshot is built, since GetSyncDatas receives this Helper.
                Helper.LocalDataUsage = await settingsHelper.GetDataUsageSettings().ConfigureAwait(false);
                RtcSynchronize sync = await DataHelper.GetSyncDatas(peer.Users, Helper).ConfigureAwait(false);
                await peer.SendMessage(RtcDataType.Synchronize, sync).ConfigureAwait(false);
            }
        }

        /// <summary>
        /// Stores the last-online time only if the remote side asked for it in its Synchronize
        /// message. It then removes the peer from the control or data registry, passing Reconnect
        /// only to the data one, and reports the connection change.
        /// </summary>
        internal async void HandleDisconnected(bool Reconnect)
        {
            if (saveLastSeen)
                await FriendsDb.SetLastOnline(peer.Users.UserId, peer.Users.FriendId, DateTime.UtcNow.Ticks);
            if (control)
                Globals.Client.Rtc.RemoveControlPeer(peer.Users);
            else
                Globals.Client.Rtc.RemoveDataPeer(peer.Users, Reconnect);
            CommHelper.OnConnectionChanged(peer.Users);
        }

        /// <summary>
        /// A null result, whether from JSON parsing or from chunk handling, ends processing without
        /// any dispatch.
        /// </summary>
        internal async void HandleMessage(string message)
        {
            RtcData? datas = JsonHelper.ConvertToObject<RtcData>(message);
            // The raw message text is added to the log only when DebugMessage is also enabled.
            if (Globals.DebugConnections)
                LogHelper.Debug(TAG, $"HandleMessage - Receive message \"{datas?.Type}\" from peer {peer.Users}.{(Globals.DebugMessage ? "\r\n" + message : string.Empty)}");
            datas = Helper.HandleReceivedChunks(datas);
            if (datas != null)
            {
                try
                {
                    // Helper handles standard types first; the switch below still runs for every
                    // type, and types it does not list reach the empty default.
                    await Helper.HandleStandardMessages(datas);
                    switch (datas.Type)
                    {
                        case RtcDataType.Synchronize:
                            // The remote snapshot first sets the per-connection flags, then
                            // reconciles chunks, profile, read markers, groups, messages and posts
                            // in that order.
                            if (JsonHelper.ConvertToObject<RtcSynchronize>(datas.Datas) is { } sync)
                            {
                                saveLastSeen = sync.SaveLastSeen;
                                Helper.ChunksOnly = sync.ChunksOnly;
                                // Stores the current UTC ticks when last seen is shared, otherwise
                                // 0.
                                await FriendsDb.SetLastOnline(peer.Users.UserId, peer.Users.FriendId, (saveLastSeen) ? DateTime.UtcNow.Ticks : 0);
                                Helper.RemoteDataUsage = sync.AllowedDatas;
                                // Chunk indexes the remote side reports as received are merged
                                // into SendedChunks; TryAdd keeps any per-id collection that
                                // already exists instead of replacing it.
                                if (sync.ReceivedChunks != null)
                                {
                                    foreach (string dataId in sync.ReceivedChunks.Keys)
                                    {
                                        Helper.SendedChunks.TryAdd(dataId, []);
                                        foreach (int i in sync.ReceivedChunks[dataId])
                                        {
                                            Helper.SendedChunks[dataId].TryAdd(i);
                                        }
                                    }
                                }

                                if (!web)
                                {
                                    long lastUpdated = await FriendsDb.GetLastUpdated(peer.Users);
                                    DateTime now = DateTime.UtcNow;
                                    // A stored update time on a different day or month from
                                    // today's UTC date is reset to 0, which forces a profile
                                    // request. Otherwise the profile is requested only when
                                    // sync.LastProfile is newer; for example, a time stored
                                    // yesterday becomes 0 and a request is sent.
                                    DateTime last = new(lastUpdated);
                                    if (last.Day != now.Day || last.Month != now.Month)
                                        lastUpdated = 0;
                                    if (lastUpdated == 0 || sync.LastProfile > lastUpdated)
                                    {
                                        //Request new profile
                                        SendRequestProfile();
                                    }
                                }

                                if (sync.LastReadedTicks != null)
                                {
                                    foreach (RtcTimeSync readed in sync.LastReadedTicks)
                                    {
                                        Helper.HandleReaded(readed);
                                    }
                                }
                                // Skipped for web peers. Any change refreshes the UI with an empty
                                // message, and each group listed as deleted in the result is sent
                                // to the peer as NoLongerInGroup.
                                if (!web && sync.Groups != null)
                                {
                                    GroupSyncResult res = await GroupsDb.SyncGroups(peer.Users, sync.Groups).ConfigureAwait(false);
                                    if (res.Changes)
                                    {
                                        FormOrNoteHelper.OnNewMessage(peer.Users, string.Empty);
                                    }
                                    if (res.DeletedGroups != null)
                                    {
                                        foreach (string? groupId in res.DeletedGroups)
                                        {
                                            SendGroupDeleted(groupId);
                                        }
                                    }
                                }
                                // Each conversation's last-message ticks go to Helper.SyncMessages
                                // together with the remote NewVersion flag.
                                if (sync.LastMessageTicks != null)
                                {
                                    foreach (RtcTimeSync last in sync.LastMessageTicks)
                                    {
                                        Helper.SyncMessages(last, sync.NewVersion);
                                    }
                                }
                                if (!web && sync.Posts != null)
                                    SyncPosts(sync.Posts);
                            }
                            break;
                        // The peer asked for our profile, and the reply goes out as
                        // ChangedProfile.
                        case RtcDataType.ProfileRequest:
                            SendRequestedProfile();
                            break;
                        // The friend's profile is stored before the UI is notified.
                        case RtcDataType.ChangedProfile:
                            DetailedProfile? syncedProfile = JsonHelper.ConvertToObject<DetailedProfile>(datas.Datas);
                            if (syncedProfile != null)
                            {
                                await FriendsDb.UpdateFriendsProfile(peer.Users.UserId, syncedProfile).ConfigureAwait(false);
                                FormOrNoteHelper.OnProfileReceived(peer.Users, syncedProfile);
                            }
                            break;
                        case RtcDataType.VideoOn:
                            VideoHelper.OnToggleRemoteVideo(peer.Users, true);
                            break;
                        case RtcDataType.VideoOff:
                            VideoHelper.OnToggleRemoteVideo(peer.Users, false);
                            break;
                        case RtcDataType.InCall:
                            VideoHelper.OnIsInCall(peer.Users);
                            break;
                        case RtcDataType.AudioCallNotSupported:
                            VideoHelper.OnCallNotSupported(peer.Users, false);
                            break;
                        case RtcDataType.VideoCallNotSupported:
                            VideoHelper.OnCallNotSupported(peer.Users, true);
                            break;
                        case RtcDataType.RejectCall:
                            VideoHelper.OnIsRejectedCall(peer.Users);
                            break;
                        case RtcDataType.Reconnect:
                            VideoHelper.OnReconnect(peer.Users);
                            break;
                        case RtcDataType.StopCall:
                            CallHelper.OnStopCall(peer.Users);
                            break;
                        // Both call types carry a ticks value; the message type becomes the video
                        // flag passed to the notification.
                        case RtcDataType.AudioCall:
                        case RtcDataType.VideoCall:
                            if (JsonHelper.ConvertToObject<long>(datas.Datas) is long ticks)
                            {
                                Globals.Notify.OnCallReceived(peer.Users.UserId, peer.Users.FriendId, ticks, datas.Type == RtcDataType.VideoCall);
                            }
                            break;
                        // The peer reports a message as not existing. When LastTicks is non-zero,
                        // the local copy is deleted, treated as a group message if GroupId is
                        // non-blank, and the UI is told the state changed.
                        case RtcDataType.NotExisting:
                            RtcTimeSync? notExisting = JsonHelper.ConvertToObject<RtcTimeSync>(datas.Datas);
                            if (notExisting.LastTicks != 0)
                            {
                                await MessagesDb.DeleteMessage(peer.Users.UserId, peer.Users.FriendId, !string.IsNullOrWhiteSpace(notExisting.GroupId), notExisting.LastTicks, MessageType.Announcement, false).ConfigureAwait(false);
                                FormOrNoteHelper.OnMessageStateChanged(peer.Users, notExisting.GroupId, MessageState.NotExisting, true, true);
                            }
                            break;
                        // A TimeTicks of 0 skips message removal. Membership changes happen only
                        // if the sender is still a member: non-broadcast groups drop the member,
                        // and the change is announced with flags taken from the group's Broadcast
                        // value.
                        case RtcDataType.NoLongerInGroup:
                            if (JsonHelper.ConvertToObject<RtcNoLongerInGroup>(datas.Datas) is RtcNoLongerInGroup noLongerInGroup)
                            {
                                if (noLongerInGroup.TimeTicks != 0)
                                {
                                    await MessagesDb.RemoveMessage(peer.Users.UserId, peer.Users.FriendId, noLongerInGroup).ConfigureAwait(false);
                                }
                                if (await GroupsDb.IsGroupMember(peer.Users.UserId, peer.Users.FriendId, noLongerInGroup.GroupId).ConfigureAwait(false))
                                {
                                    ShortProfile group = await FriendsDb.GetFriendProfile(peer.Users.UserId, noLongerInGroup.GroupId).ConfigureAwait(false);
                                    if (!group.Broadcast)
                                        await GroupsDb.RemoveMemberFromGroup(peer.Users.UserId, peer.Users.FriendId, noLongerInGroup.GroupId, DateTime.UtcNow.Ticks, false, false).ConfigureAwait(false);
                                    await GroupsDb.InformAboutChangedMember(peer.Users.UserId, peer.Users.FriendId, noLongerInGroup.GroupId, !group.Broadcast, group.Broadcast).ConfigureAwait(false);
                                }
                                // The UI is notified even when the sender was no longer a member.
                                FormOrNoteHelper.OnNoLongerInGroupReceived(peer.Users, noLongerInGroup.GroupId);
                            }
                            break;
                        case RtcDataType.StartWriting:
                            string? groupStart = JsonHelper.ConvertToObject<string>(datas.Datas);
                            ChatHelper.OnStartWriting(peer.Users, groupStart);
                            break;
                        case RtcDataType.StopWriting:
                            string? groupStop = JsonHelper.ConvertToObject<string>(datas.Datas);
                            ChatHelper.OnStopWriting(peer.Users, groupStop);
                            break;
                        // The payload is a refresh flag that is passed on to SendLocation.
                        case RtcDataType.GetLocation:
                            if (JsonHelper.ConvertToObject<bool>(datas.Datas) is bool refresh)
                                SendLocation(refresh);
                            break;
                        case RtcDataType.Location:
                            if (JsonHelper.ConvertToObject<RtcLocation>(datas.Datas) is RtcLocation location)
                            {
                                LocationHelper.OnLocation(peer.Users, location.Location, location.Allowed, location.Desktop);
                            }
                            break;
                        // Only posts whose Id and FriendId match this connection's user and friend
                        // are saved. The UI is updated if any posts were added or deleted, and is
                        // told whether new posts arrived.
                        case RtcDataType.PostMessage:
                            if (JsonHelper.ConvertToObject<RtcPosts>(datas.Datas) is RtcPosts posts)
                            {
                                if (posts.NewPosts?.Count > 0)
                                {
                                    foreach (SinglePost post in posts.NewPosts)
                                    {
                                        if (post.Id == peer.Users.UserId && post.FriendId == peer.Users.FriendId)
                                            await PostsDb.SavePost(post).ConfigureAwait(false);
                                    }
                                }
                                if (posts.DeletedPosts?.Count > 0)
                                    await PostsDb.DeletePosts(peer.Users.UserId, peer.Users.FriendId, posts.DeletedPosts).ConfigureAwait(false);
                                if ((posts.NewPosts?.Count > 0) || (posts.DeletedPosts?.Count > 0))
                                    FormOrNoteHelper.OnPostsChanged(peer.Users, (posts.NewPosts?.Count > 0));
                            }
                            break;
                        case RtcDataType.GetOwnProfile:
                            await GetOwnProfile().ConfigureAwait(false);
                            break;
                        case RtcDataType.OwnMessages:
                            if (JsonHelper.ConvertToObject<RtcOwnSync>(datas.Datas) is RtcOwnSync sync2)
                                SyncOwnMessages(sync2);
                            break;
                        default:
                            break;
                    }
                }
                catch (Exception ex)
                {
                    // A failing message is logged with the runtime type of its payload and does
                    // not stop later messages.
                    LogHelper.Debug(TAG + " - MessageReceived", $"Type: {datas.Type}, Error: {ex.Message}\r\nValue: {((datas.Datas == null) ? "null" : datas.Datas.GetType().ToString())}\r\nStackTrace:\r\n{ex.StackTrace}");
                }
            }
        }

        /// <summary>
        /// Builds the account's own profile for the peer. For each friend entry that is a group,
        /// its owner and member set are looked up and stored under the group id; the maps are
        /// created lazily, so they stay null when there are no groups.
        /// </summary>
        private async Task GetOwnProfile()
        {
            if (await AccountsDb.GetOwnProfile(peer.Users.UserId, true).ConfigureAwait(false) is OwnProfile profile)
            {
                profile.IsProUser = await AccountsDb.IsTestUser(peer.Users.UserId).ConfigureAwait(false);
                foreach (ShortProfile friend in profile.Friends)
                {
                    if (friend.IsGroup)
                    {
                        profile.GroupOwners ??= [];
                        profile.GroupMembers ??= [];
                        string? owner = await GroupsDb.GetGroupOwner(peer.Users.UserId, friend.Id);
                        HashSet<string> members = await GroupsDb.GetGroupMembers(peer.Users.UserId, friend.Id);
                        profile.GroupOwners.Add(friend.Id, owner);
                        profile.GroupMembers.Add(friend.Id, members);
                    }
                }
                await peer.SendMessage(RtcDataType.OwnProfile, profile).ConfigureAwait(false);
            }
        }

        /// <summary>
        /// Sends our own messages for the given friend or group that come after LastTicks; nothing
        /// is sent when the query finds none.
        /// </summary>
        private async void SyncOwnMessages(RtcOwnSync sync)
        {
            List<ChatMessage> messages = await MessagesDb.GetOwnMessages(peer.Users.UserId, sync.FriendId, sync.GroupId, sync.LastTicks);
            if (messages.Count > 0)
            {
                await peer.SendMessage(RtcDataType.ChatMessage, CommClientHelper.CreateChatMessageToSend(messages, true)).ConfigureAwait(false);
            }
        }

        private async void SendRequestProfile()
        {
            await peer.SendMessage(RtcDataType.ProfileRequest, null).ConfigureAwait(false);
        }

        private async void SendRequestedProfile()
        {
            DetailedProfile profile = await AccountsDb.GetDetailedProfile(peer.Users).ConfigureAwait(false);
            await peer.SendMessage(RtcDataType.ChangedProfile, profile).ConfigureAwait(false);
        }

        /// <summary>
        /// Replies with the posts the peer lacks or must delete, computed from its sync info;
        /// nothing is sent when both lists are empty.
        /// </summary>
        private async void SyncPosts(RtcPostsSync postSyncInfos)
        {
            if (postSyncInfos != null)
            {
                RtcPosts? posts = await PostsDb.GetUnsyncedAndDeletedPosts(peer.Users, postSyncInfos).ConfigureAwait(false);
                if ((posts.NewPosts?.Count > 0) || (posts.DeletedPosts?.Count > 0))
                {
                    await peer.SendMessage(RtcDataType.PostMessage, posts).ConfigureAwait(false);
                }
            }
        }

        private async void SendGroupDeleted(string groupId)
        {
            await peer.SendMessage(RtcDataType.NoLongerInGroup, new RtcNoLongerInGroup { GroupId = groupId }).ConfigureAwait(false);
        }

        /// <summary>
        /// The location is fetched only when this friend is allowed it; otherwise a null location
        /// with Allowed false is still sent, so the peer always gets a reply.
        /// </summary>
        private async void SendLocation(bool refresh)
        {
            GeoLocation? location = null;
            bool allowed = await FriendsDb.CanGetLocation(peer.Users).ConfigureAwait(false);
            if (allowed)
            {
                location = await NetworkManager.GetCurrentLocation(refresh).ConfigureAwait(false);
            }
            await peer.SendMessage(RtcDataType.Location, new RtcLocation { Location = location, Allowed = allowed }).ConfigureAwait(false);
        }

        /// <summary>
        /// One cache file per user pair, named from the string form of peer.Users with a leading
        /// dot.
        /// </summary>
        private string GetReceivedChunkFilename()
        {
            return Path.Combine(PlatformHelper.CacheDir, $".{peer.Users}.chunkes");
        }

        /// <summary>
        /// Failures are logged and not thrown, so construction and disposal carry on.
        /// </summary>
        private void DeleteOldChunks(string chunkCacheFile)
        {
            try
            {
                if (File.Exists(chunkCacheFile))
                {
                    File.Delete(chunkCacheFile);
                }
            }
            catch (Exception ex)
            {
                LogHelper.Debug($"{TAG} - DeleteOldChunks", ex.Message ?? string.Empty);
            }
        }

        /// <summary>
        /// Loads the encrypted JSON map from data id to received chunk indexes into
        /// Helper.ReceivedChunks. The file is then deleted whether loading succeeded or not, so a
        /// cache is read at most once.
        /// </summary>
        private void ReadReceivedChunkes()
        {
            string file = GetReceivedChunkFilename();
            try
            {
                if (File.Exists(file))
                {
                    string encrypted = File.ReadAllText(file);
                    if (!string.IsNullOrWhiteSpace(encrypted))
                    {
                        string? txt = Crypt.DecString(encrypted);
                        if (!string.IsNullOrWhiteSpace(txt))
                        {
                            Dictionary<string, int[]>? data = JsonHelper.ConvertToObject<Dictionary<string, int[]>>(txt);
                            if (data != null)
                            {
                                foreach (string id in data.Keys)
                                {
                                    // Existing entries are kept and the stored indexes are added
                                    // to them.
                                    Helper.ReceivedChunks.TryAdd(id, []);
                                    foreach (int chunk in data[id])
                                    {
                                        Helper.ReceivedChunks[id].Add(chunk);
                                    }
                                }
                            }
                        }
                    }
                }
            }
            catch (Exception ex)
            {
                LogHelper.Debug($"{TAG} - ReadReceivedChunkes", ex.Message ?? string.Empty);
            }
            DeleteOldChunks(file);
        }

        /// <summary>
        /// The old file is deleted first; a new one is written only when chunks remain, so an empty
        /// state leaves no file behind.
        /// </summary>
        private void SaveReceivedChunkes()
        {
            string file = GetReceivedChunkFilename();
            DeleteOldChunks(file);
            if (Helper.ReceivedChunks.Count > 0)
            {
                try
                {
                    string? txt = JsonHelper.ConvertToJson(Helper.ReceivedChunks, false, false);
                    if (!string.IsNullOrWhiteSpace(txt))
                    {
                        string? encrypted = Crypt.EncString(txt);
                        if (!string.IsNullOrWhiteSpace(encrypted))
                        {
                            File.WriteAllText(file, encrypted);
                        }
                    }
                }
                catch (Exception ex)
                {
                    LogHelper.Debug($"{TAG} - SaveReceivedChunkes", ex.Message ?? string.Empty);
                }
            }
        }
    }
}
