/*
 * Sends chat messages and control signals from one user to one friend or to a group's members, and
 * reports send results through events. The constructor fixes the recipient set: the group's
 * members read once from GroupsDb, or just the friend's id. Most signals go through
 * SendMessageToFriendAsync, which picks a payload by type, sends to every recipient in parallel
 * and raises OnNewResult only for direct chats. groupId stays null outside groups. The class also
 * runs a reconnect timer and tears down the data and media peers.
 */
using Torrobex.Communication;
using Torrobex.Data;
using Torrobex.Json;
using System;
using System.Collections.Generic;
using System.Threading.Tasks;
using System.Timers;

namespace Torrobex.Shared
{
    internal class PeerHelper
    {
        /// <summary>
        /// Created by InitReconnect and cleared by CloseReconnect; null means no reconnect attempts
        /// are running.
        /// </summary>
        private Timer reconnectTimer;
        private readonly string userId;
        private readonly string groupId;
        private readonly ShortProfile friend;

        internal delegate void NewResultEvent(List<MultiCallResult> Result);
        internal delegate void CallErrorEvent(CallResult CallError);
        internal delegate void RefreshListEvent();

        /// <summary>
        /// Set in the constructor. It is the target set for every send except read receipts from
        /// SendAllReaded and RequestMessage.
        /// </summary>
        internal HashSet<string> Receipients { get; }
        internal event NewResultEvent OnNewResult;
        internal event CallErrorEvent OnCallError;
        internal event RefreshListEvent OnRefreshList;

        /// <summary>
        /// Fire-and-forget wrapper for the signal methods; the caller does not wait and learns
        /// results only through the events.
        /// </summary>
        private async void SendMessageToFriend(RtcDataType dataType, bool handleResult = true, long ticks = 0, HashSet<string> specialReceipients = null)
        {
            await SendMessageToFriendAsync(dataType, handleResult, ticks, specialReceipients).ConfigureAwait(false);
        }

        private async Task<List<MultiCallResult>> SendMessageToFriendAsync(RtcDataType dataType, bool handleResult = true, long ticks = 0, HashSet<string> specialReceipients = null)
        {
            List<MultiCallResult> result = new List<MultiCallResult>();
            // The payload depends on the type: ticks by default, a sync object for read receipts,
            // the group id for ending or rejecting a call and for the writing signals.
            object message = ticks;
            switch (dataType)
            {
                case RtcDataType.ChatRead:
                    message = new RtcTimeSync() { LastTicks = ticks, GroupId = groupId };
                    break;
                case RtcDataType.StopCall:
                case RtcDataType.RejectCall:
                case RtcDataType.StartWriting:
                case RtcDataType.StopWriting:
                    message = groupId;
                    break;
                case RtcDataType.NoLongerInGroup:
                    message = new RtcNoLongerInGroup() { GroupId = groupId };
                    break;
            }
            // One send task per recipient, all awaited together; with no recipients nothing is
            // sent and the result is empty.
            List<Task<MultiCallResult>> taskList = new List<Task<MultiCallResult>>();
            // specialReceipients, when given, replaces Receipients entirely.
            HashSet<string> targetList = specialReceipients == null ? Receipients : specialReceipients;
            foreach (string receipient in targetList)
            {
                taskList.Add(Globals.Client.HandleMessageToSendAsync(userId, receipient, dataType, message));
            }
            if (taskList.Count > 0)
            {
                MultiCallResult[] array = await Task.WhenAll(taskList).ConfigureAwait(false);
                result.AddRange(array);
            }
            // For read receipts, each recipient whose send failed is recorded through
            // FriendsDb.SaveMustConnectFriend with that result's user and friend ids.
            foreach (var callResult in result)
            {
                if (dataType == RtcDataType.ChatRead && callResult.CallResult != CallResult.Success)
                {
                    await FriendsDb.SaveMustConnectFriend(callResult.UserId, callResult.FriendId, false).ConfigureAwait(false);
                }
            }
            // Group results are not raised here, and handleResult false suppresses the event for
            // direct chats too. The list is returned either way, so SendCall and the reconnect
            // timer can inspect it.
            if (!friend.IsGroup && handleResult)
            {
                OnNewResult?.Invoke(result);
            }
            return result;
        }

        /// <summary>
        /// For a group, groupId is the group's id and the members are loaded through
        /// AsyncHelper.RunSync, so construction waits on that database read. For a direct chat,
        /// groupId stays null and the set holds only the friend's id.
        /// </summary>
        internal PeerHelper(string userId, ShortProfile friend)
        {
            this.userId = userId;
            this.friend = friend;
            if (this.friend.IsGroup)
            {
                groupId = this.friend.Id;
            }
            Receipients = this.friend.IsGroup ? AsyncHelper.RunSync(() =>
            {
                return GroupsDb.GetGroupMembers(this.userId, groupId, false);
            }) : new HashSet<string> { this.friend.Id };
        }

        /// <summary>
        /// Fire-and-forget variant of SendMessageTask.
        /// </summary>
        internal async void SendMessage(string messageToSend, MessageType sendType, Quote quote, long timeTicks, long editedTicks, bool allowShare, int lifetime, int count, int part, bool forwarded = false)
        {
            await SendMessageTask(messageToSend, sendType, quote, timeTicks, editedTicks, allowShare, lifetime, count, part, forwarded);
        }

        internal async Task SendMessageTask(string messageToSend, MessageType sendType, Quote quote, long timeTicks, long editedTicks, bool allowShare, int lifetime, int count, int part, bool forwarded)
        {
            List<MultiCallResult> result = new List<MultiCallResult>();
            // Only non-broadcast groups check membership; direct chats and broadcast groups send
            // straight away.
            bool stopSend = friend.IsGroup && !friend.Broadcast;
            if (stopSend)
            {
                bool isMember = await GroupsDb.AmIAGroupMember(userId, groupId).ConfigureAwait(false);
                stopSend = !isMember;
            }
            if (stopSend)
            {
                // Not a member: nothing is sent and a single NoGroupMember result is reported.
                result.Add(new MultiCallResult() { CallResult = CallResult.NoGroupMember });
            }
            else
            {
                // Zero means the caller has no timestamp, so the current UTC time is used.
                if (timeTicks == 0) timeTicks = DateTime.UtcNow.Ticks;
                var tmp = await Globals.Client.SendMessage(userId, Receipients, groupId, messageToSend, quote, timeTicks, editedTicks, friend.Broadcast, sendType, allowShare, lifetime, count, part, forwarded).ConfigureAwait(false);
                // OnRefreshList fires after each send that reaches this point. Group sends add no
                // results here, so for groups OnNewResult is not raised.
                OnRefreshList?.Invoke();
                if (!friend.IsGroup) result.AddRange(tmp);
            }
            if (result.Count > 0)
            {
                OnNewResult?.Invoke(result);
            }
        }

        internal async Task<bool> UploadMediaMessage(DetailChat messageToUpload)
        {
            bool result = false;
            // The upload is allowed before sending; if no recipient's send succeeds, the allowance
            // is removed again.
            DataHelper.AddToAllowedUploads(messageToUpload, true);
            // Copies the stored message's users, text, ticks, type and sender flag into a
            // ChatMessage that is sent as a one-element list.
            ChatMessage messageToSend = new ChatMessage() { UserId = messageToUpload.Users.UserId, FriendId = messageToUpload.Users.FriendId, Message = messageToUpload.Message, TimeTicks = messageToUpload.TimeTicks, Type = messageToUpload.Type, IsSender = messageToUpload.IsSender };
            // Sends to one recipient at a time; a single success is enough to return true.
            foreach (string receipient in Receipients)
            {
#pragma warning disable CS0612 // Typ oder Element ist veraltet
                if (await Globals.Client.SendDirect(userId, receipient, RtcDataType.ChatMessage, CommClientHelper.CreateChatMessageToSend(new List<ChatMessage> { messageToSend }, false)).ConfigureAwait(false))
#pragma warning restore CS0612 // Typ oder Element ist veraltet
                {
                    result = true;
                }
            }
            if (!result)
            {
                DataHelper.RemoveAllowedUploads(messageToUpload, true);
            }
            return result;
        }

        internal async Task<bool> RequestMessage(DetailChat requestedMessage)
        {
            bool result;
            result = false;
            // The stored message text is the JSON of an Announcement, and the request repeats its
            // Type.
            Announcement ann = JsonHelper.ConvertToObject<Announcement>(requestedMessage.Message);
            // IsSender is the negation of the local copy's flag, and the same TimeTicks identify
            // the message.
            RtcMessageRequest newRequest = new RtcMessageRequest() { Type = ann.Type, GroupId = groupId, IsSender = !requestedMessage.IsSender, TimeTicks = requestedMessage.TimeTicks };

#pragma warning disable CS0612 // Typ oder Element ist veraltet
            // Goes only to the chat's friend id, not to Receipients.
            if (await Globals.Client.SendDirect(userId, requestedMessage.Users.FriendId, RtcDataType.GetMessage, newRequest).ConfigureAwait(false))
#pragma warning restore CS0612 // Typ oder Element ist veraltet
            {
                result = true;
                // Only after a successful request is the download registered, with the same users,
                // ticks and type.
                DetailChat tmpDownload = new DetailChat(null, requestedMessage.Users) { TimeTicks = newRequest.TimeTicks, Type = newRequest.Type };
                DataHelper.AddToRequestedDownloads(tmpDownload, true);
            }

            return result;
        }

        internal void StartWriting()
        {
            SendMessageToFriend(RtcDataType.StartWriting, false);
        }

        internal void StopWriting()
        {
            SendMessageToFriend(RtcDataType.StopWriting, false);
        }

        internal void SendHello()
        {
            // Hello keeps handleResult, so direct chats see its results. The writing, video-state,
            // stop-call and no-longer-in-group signals pass false.
            SendMessageToFriend(RtcDataType.Hello);
        }

        internal async Task SendAllReaded()
        {
            // One timestamp serves both to mark the messages read and as the receipt's LastTicks.
            long readTicks = DateTime.UtcNow.Ticks;
            HashSet<string> unreded = await MessagesDb.MarkMessagesAsReaded(userId, friend, true, readTicks).ConfigureAwait(false);
            // When nothing is newly read, the setting is not read, last read is not updated and no
            // receipt is sent.
            if (unreded.Count > 0)
            {
                bool sendReaded = await SettingsDb.GetGlobalBoolValueAsync(SettingsDb.SENDREADED, true).ConfigureAwait(false);
                // When receipts are turned off (the default passed is on), last read is stored as
                // 0 and nothing is sent.
                await MessagesDb.SetLastRead(userId, friend.Id, sendReaded ? readTicks : 0).ConfigureAwait(false);
                if (sendReaded)
                {
                    // Receipts go to the set returned by MarkMessagesAsReaded rather than to all
                    // Receipients.
                    SendMessageToFriend(RtcDataType.ChatRead, true, readTicks, unreded);
                }
            }
        }
        internal void SendVideoState(bool videoEnabled)
        {
            SendMessageToFriend(videoEnabled ? RtcDataType.VideoOn : RtcDataType.VideoOff, false);
        }
        internal void SendStopCall()
        {
            SendMessageToFriend(RtcDataType.StopCall, false);
        }
        internal void SendRejectCall()
        {
            SendMessageToFriend(RtcDataType.RejectCall);
        }
        internal void SendNoLongerInGroup()
        {
            SendMessageToFriend(RtcDataType.NoLongerInGroup, false);
        }
        internal void CloseReconnect()
        {
            // Does nothing when no timer exists, so it can be called repeatedly. Clearing the
            // field lets InitReconnect start a new timer.
            if (reconnectTimer != null)
            {
                reconnectTimer.Stop();
                reconnectTimer.Dispose();
                reconnectTimer = null;
            }
        }
        internal async Task CloseAllConnections()
        {
            // Peers are looked up by the user and friend pair. Removal is requested first, then
            // the loop waits for both peers to disappear.
            PeerUsers users = new PeerUsers() { UserId = userId, FriendId = friend.Id };
            Globals.Client.Rtc.RemoveMediaPeer(users);
            Globals.Client.Rtc.RemoveDataPeer(users, false);
            PeerBase data;
            PeerBase media;
            // Checks every 100 ms and returns only once neither a data peer nor a media peer is
            // found.
            do
            {
                data = Globals.Client.Rtc.GetPeer(users, PeerType.Data);
                media = Globals.Client.Rtc.GetPeer(users, PeerType.Media);
                await Task.Delay(100);
            }
            while (data != null || media != null);
        }

        internal async void InitReconnect()
        {
            // The first attempt comes 10 s after the call. The null check runs after the delay, so
            // a call made while a timer exists adds none.
            await Task.Delay(10000);
            if (reconnectTimer == null)
            {
                reconnectTimer = new Timer(10000)
                {
                    AutoReset = true
                };
                // System.Timers raises Elapsed on a pool thread every 10 s. The timer stops itself
                // only on exactly one successful result, which fits a direct chat, so for a group
                // it keeps running until CloseReconnect is called.
                reconnectTimer.Elapsed += async (sender, e) =>
                {
                    List<MultiCallResult> result = await SendMessageToFriendAsync(RtcDataType.Reconnect, false).ConfigureAwait(false);
                    if (result.Count == 1 && result[0].CallResult == CallResult.Success)
                    {
                        CloseReconnect();
                    }
                };
                reconnectTimer.Start();
            }
        }

        internal async void SendCall(bool videoEnabled)
        {
            // The call carries the current UTC ticks as its payload. Only a single failed result,
            // as in a direct chat, raises OnCallError, so a failed group call reports nothing.
            List<MultiCallResult> result = await SendMessageToFriendAsync(videoEnabled ? RtcDataType.VideoCall : RtcDataType.AudioCall, false, DateTime.UtcNow.Ticks).ConfigureAwait(false);
            if (result.Count == 1 && result[0].CallResult != CallResult.Success)
            {
                OnCallError?.Invoke(result[0].CallResult);
            }
        }
    }
}
