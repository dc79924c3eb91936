/*
 * Sends one chat text to a set of friends and reports per-friend delivery outcomes. SendMessage
 * first builds and saves a ChatMessage for every friend through MessagesDb, raises
 * ChatHelper.OnNewMessage once, then tries each friend's existing data peer from the shared
 * ICommClient. Where no peer exists or the send fails, it falls back to client.CallUser for a data
 * connection. Direct successes and call results are merged into one list. CreateChatMessageToSend
 * turns stored ChatMessage objects into the RtcChatMessage set that a data peer sends.
 */
using System.Collections.Generic;
using System.Threading.Tasks;
using Torrobex.Data;
using Torrobex.Shared;

namespace Torrobex.Communication
{
    internal class CommClientHelper
    {
        /// <summary>
        /// Set once by the constructor and used for every peer lookup, peer removal and call that
        /// SendMessage makes.
        /// </summary>
        private readonly ICommClient client;

        internal CommClientHelper(ICommClient client)
        {
            this.client = client;
        }

        /// <summary>
        /// Copies each message field by field; UserId is not carried over. Id holds the friend id
        /// only when controlSync is true, otherwise an empty string. An empty list yields an empty
        /// set, and messages that compare equal under RtcChatMessage's equality end up as one
        /// entry.
        /// </summary>
        internal static HashSet<RtcChatMessage> CreateChatMessageToSend(
            List<ChatMessage> messages,
            bool controlSync = false)
        {
            var result = new HashSet<RtcChatMessage>();

            foreach (var message in messages)
            {
                result.Add(new()
                {
                    Id = controlSync ? message.FriendId : string.Empty,
                    Type = message.Type,
                    Part = message.Part,
                    Count = message.Count,
                    Quote = message.Quote,
                    GroupId = message.GroupId,
                    Message = message.Message,
                    IsSender = message.IsSender,
                    Lifetime = message.Lifetime,
                    Broadcast = message.Broadcast,
                    TimeTicks = message.TimeTicks,
                    Forwarded = message.Forwarded,
                    AllowShare = message.AllowShare,
                    EditedTicks = message.EditedTicks,
                });
            }

            return result;
        }

        /// <summary>
        /// A null, empty or whitespace message returns an empty list with nothing saved or sent.
        /// Otherwise the list holds one Success entry for each friend reached through an existing
        /// peer, followed by the call results for the rest. For example, with friends a and b,
        /// where a's peer sends and b has none, the list is a's Success followed by b's call
        /// result.
        /// </summary>
        internal async Task<List<MultiCallResult>> SendMessage(
            string userId, HashSet<string> friendIds, string groupId, string message, Quote quote,
            long timeTicks, long editedTicks, bool broadcast, MessageType sendType, bool allowShare,
            int lifetime, int count, int part, bool forwarded)
        {
            var result = new List<MultiCallResult>();

            if (!string.IsNullOrWhiteSpace(message))
            {
                PeerUsers noteUsers = null;
                // Keyed by friend id. Because friendIds is a HashSet, Add never meets a duplicate
                // key here.
                var messageToSend = new Dictionary<string, ChatMessage>();

                foreach (var friendId in friendIds)
                {
                    var chatMessage = new ChatMessage
                    {
                        Part = part,
                        Count = count,
                        Quote = quote,
                        Type = sendType,
                        UserId = userId,
                        IsSender = true,
                        Message = message,
                        GroupId = groupId,
                        FriendId = friendId,
                        Lifetime = lifetime,
                        TimeTicks = timeTicks,
                        Forwarded = forwarded,
                        Broadcast = broadcast,
                        AllowShare = allowShare,
                        EditedTicks = editedTicks,
                    };

                    messageToSend.Add(friendId, chatMessage);

                    // Each save is awaited in turn before any delivery is tried, so the message is
                    // stored even when every send and call later fails.
                    await MessagesDb.SaveMessage(chatMessage, false, false, false, null).ConfigureAwait(false);

                    // Only the first friend is recorded, so OnNewMessage fires once for the whole
                    // batch. With an empty friendIds set it receives null.
                    if (noteUsers == null)
                        noteUsers = new()
                        {
                            UserId = userId,
                            FriendId = friendId
                        };
                }

                ChatHelper.OnNewMessage(noteUsers, groupId, false);

                var callTasks = new List<Task<MultiCallResult>>();

                foreach (var friendId in messageToSend.Keys)
                {
                    var users = new PeerUsers
                    {
                        UserId = userId,
                        FriendId = friendId
                    };

                    var needCall = true;
                    // A null return means no data peer is held for this user pair, which leads
                    // straight to a call.
                    var dataPeer = client.GetDataPeer(users);

                    if (dataPeer != null)
                    {
                        var sendResult = await dataPeer.SendMessage(
                            RtcDataType.ChatMessage, CreateChatMessageToSend(new() { messageToSend[friendId] })).ConfigureAwait(false);

                        // A failed send drops the peer, and needCall stays true so that a fresh
                        // data call replaces it.
                        if (!sendResult)
                            client.RemoveDataPeer(users);
                        else
                        {
                            needCall = false;
                            result.Add(new()
                            {
                                UserId = userId,
                                FriendId = friendId,
                                CallResult = CallResult.Success
                            });
                        }
                    }

                    // The calls start here and run concurrently; they are awaited together only
                    // after the loop.
                    if (needCall) callTasks.Add(client.CallUser(userId, friendId, PeerType.Data, false));
                }

                if (callTasks.Count > 0)
                {
                    // An exception from any call propagates out of SendMessage, and the direct
                    // successes gathered so far are not returned.
                    var results = await Task.WhenAll(callTasks).ConfigureAwait(false);
                    result.AddRange(results);
                }
            }
            return result;
        }
    }
}
