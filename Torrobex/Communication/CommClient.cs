/*
 * Keeps one process-wide SignalR connection to a signaling hub and routes app messages to friends
 * over WebRTC data channels, setting up a call through the hub when no open peer exists. The outer
 * CommClient decides when signaling may start: the network must be up, a cloud message token must
 * be ready unless Play Services are missing, and at least one local account must be online. A
 * failed start is retried with a backoff timer. The nested SignalingClient turns every request
 * into JSON, sends it on one hub method and matches replies to waiting callers by request id. When
 * the connection closes, OnClosed resets the shared state and may schedule a reconnect.
 */
using System;
using System.Collections.Concurrent;
using System.Collections.Generic;
using System.Dynamic;
using System.Reflection;
using System.Threading;
using System.Threading.Tasks;
using Android.Widget;
using Torrobex.Auth;
using Torrobex.Concurrent;
using Torrobex.Data;
using Torrobex.Json;
using Torrobex.Logs;
using Torrobex.Security;
using Torrobex.Shared;
using Microsoft.AspNetCore.SignalR.Client;
using Org.Webrtc;
using Xamarin.Essentials;
using IceCandidate = Org.Webrtc.IceCandidate;

namespace Torrobex.Communication
{
    #region CommClient

    internal partial class CommClient : ICommClient, IDisposable
    {
        /// <summary>
        /// disposing makes OnClosed dispose Signaling and Rtc and suppresses any reconnect;
        /// reconnect is a one-shot request, set by Connect or StopSignalingAsTask, that OnClosed
        /// reads to decide whether to arm EnableTimer and then clears.
        /// </summary>
        private bool disposing, reconnect;

        private const string TAG = "CommClient";

        /// <summary>
        /// Receives the bulk message sends that the public SendMessage forwards unchanged.
        /// </summary>
        private readonly CommClientHelper helper;

        /// <summary>
        /// stopLock keeps concurrent StopSignalingAsTask calls from overlapping; startLock makes
        /// the connect sequence in StartSignaling run for one caller at a time.
        /// </summary>
        private readonly SemaphoreSlim stopLock = new(1, 1);
        private readonly SemaphoreSlim startLock = new(1, 1);

        /// <summary>
        /// Keys (PeerUsers.ToString()) of pairs for which HandleMessageToSendAsync is currently
        /// placing a call; a second send to the same pair meanwhile skips CallUser and only waits
        /// for the peer.
        /// </summary>
        private readonly ConcurrentHashSet<string> inCall = new();

        /// <summary>
        /// Retry rounds scheduled by EnableTimer; both a successful start and OnClosed reset it to
        /// zero, so the next failure starts again with short delays.
        /// </summary>
        private int repeatCount;

        /// <summary>
        /// Local accounts marked online for this device, reloaded on each start attempt; CallUser
        /// uses an empty dictionary to report NotInFriendsList rather than NoConnection.
        /// </summary>
        private Dictionary<string, ShortProfile> onlineUsers;

        /// <summary>
        /// Private so that Instance is the only way to get one; each nested client receives this
        /// instance as its back reference.
        /// </summary>
        private CommClient()
        {
            Rtc = new(this);
            helper = new(this);
            Signaling = new(this);

            onlineUsers = new ();
        }

        internal RtcClient Rtc { get; private set; }

        /// <summary>
        /// True only after the connect, config and Hello sequence in StartSignaling succeeded;
        /// OnClosed sets it back to false on every connection end.
        /// </summary>
        internal bool SignalingStarted { get; private set; }

        internal SignalingClient Signaling { get; private set; }

        /// <summary>
        /// Returns only the given account, or every key of Globals.UsersOnline when userId is null,
        /// empty or whitespace; SendSynchronize and SendHelloToAllFriends rely on the empty default
        /// to target all online accounts.
        /// </summary>
        private List<string> GetSendUsers(string userId)
        {
            var sendUsers = new List<string>();

            if (!string.IsNullOrWhiteSpace(userId))
            {
                sendUsers.Add(userId);
            }
            else
            {
                sendUsers.AddRange(Globals.UsersOnline.Keys);
            }

            return sendUsers;
        }

        /// <summary>
        /// Returns at once with true when already started; otherwise tries a full start and may arm
        /// the retry timer on failure. The started flag and the network are checked again after
        /// taking startLock, so a caller that waited on the lock sees the previous holder's result
        /// instead of opening a second connection.
        /// </summary>
        private async Task<bool> StartSignaling()
        {
            if (Globals.DebugConnections) LogHelper.Debug(TAG, $"StartSignaling - Signaling started: {SignalingStarted}, Network connected: {NetworkManager.IsNetworkConnected}");

            // In always-connected mode a failed start here arms no timer; OnClosed arms it in that
            // mode instead.
            var enableReconnectTimer = !Globals.AlwaysConnected;

            if (!SignalingStarted && NetworkManager.IsNetworkConnected)
            {
                await startLock.WaitAsync().ConfigureAwait(false);

                try
                {
                    if (!SignalingStarted && NetworkManager.IsNetworkConnected)
                    {
                        // Requested before the check below reads Globals.MessageIds.Ready.
                        await DataManager.Instance.GetCloudMessageToken().ConfigureAwait(false);

                        if (Globals.DebugConnections) LogHelper.Debug(TAG, $"StartSignaling - Message-Id: {Globals.MessageIds.Ready}, Network connected: {NetworkManager.IsNetworkConnected}, PlayServices available: {Globals.GooglePlayServicesAvailable}");

                        // Without Play Services no token is expected, so the start is not held
                        // back waiting for one.
                        if (Globals.MessageIds.Ready || !Globals.GooglePlayServicesAvailable)
                        {
                            var tempOnlineUsers = await AccountsDb.GetOnlineAccounts(Globals.DeviceId).ConfigureAwait(false);
                            onlineUsers = tempOnlineUsers;

                            if (Globals.DebugConnections) LogHelper.Debug(TAG, $"StartSignaling - Online users: {onlineUsers.Count}");

                            // With no online account there is nothing to announce: the timer stays
                            // off and the method returns false without retrying.
                            if (onlineUsers.Count == 0)
                            {
                                enableReconnectTimer = false;
                            }
                            else
                            {
                                // Connects, loads the extended config and sends Hello for all
                                // online accounts, in that order.
                                SignalingStarted = await Signaling.StartSignaling(new HashSet<ShortProfile>(onlineUsers.Values)).ConfigureAwait(false);
        
                                if (Globals.DebugConnections) LogHelper.Debug(TAG, $"Signaling started: {SignalingStarted}.");
        
                                if (SignalingStarted)
                                {
                                    // A successful start resets the backoff so a later failure
                                    // begins again with 5 second delays.
                                    repeatCount = 0;
                                }

                                if (Globals.AlwaysConnected)
                                {
                                    Globals.Notify.UpdateNotification();
                                }
                            }
                        }
                    }
                }
                catch (Exception e)
                {
                    // Any exception leaves SignalingStarted false and is only logged; the timer
                    // decision below still runs.
                    LogHelper.Debug(nameof(StartSignaling), e.Message);
                }
                finally
                {
                    startLock.Release();
                }
            }

            // Also reached when the lock section was skipped because the network was down, so an
            // offline device keeps retrying unless in always-connected mode.
            if (!SignalingStarted && enableReconnectTimer)
            {
                EnableTimer();
            }

            return SignalingStarted;
        }

        /// <summary>
        /// Backoff retry, up to 16 rounds in total: the counter is incremented first, rounds 1 to
        /// 12 wait 5 seconds and rounds 13 to 16 wait 300 seconds, then StartSignaling runs and may
        /// call back here on failure. Example: after twelve quick failures the 13th retry waits
        /// five minutes; once repeatCount reaches 16 the check fails and retries stop until a start
        /// succeeds or OnClosed resets the count.
        /// </summary>
        private async void EnableTimer()
        {
            if (repeatCount <= 15)
            {
                repeatCount++;

                await Task.Delay(repeatCount <= 12 ? 5000 : 300000).ConfigureAwait(false);
                await StartSignaling().ConfigureAwait(false);
            }
        }
    }

    #endregion

    #region Signaling

    internal partial class CommClient
    {
        #region MediaSignalingClient

        /// <summary>
        /// Wraps one SignalR HubConnection: each request is a MobileRequest serialized to JSON and
        /// sent on the hub method CommConsts.ReceiveFunction, and incoming messages arrive under
        /// the same name. Messages with an Id are replies parked for the waiting caller, while
        /// messages without an Id are pushed events such as invites or relayed WebRTC signaling.
        /// Most public requests assume the connection was opened by StartSignaling; only feedback
        /// and verification open it themselves.
        /// </summary>
        internal class SignalingClient : IDisposable
        {
            private readonly string TAG = "Client";

            /// <summary>
            /// timerLock guards the one-time start of the idle timer loop; createLock guards the
            /// lazy creation of socketClient.
            /// </summary>
            private readonly SemaphoreSlim timerLock = new(1, 1);
            private readonly SemaphoreSlim createLock = new(1, 1);

            /// <summary>
            /// Pair keys for which the NoLongerActive warning was already saved, so repeated
            /// UserNotExists replies warn only once per instance.
            /// </summary>
            private readonly ConcurrentHashSet<string> userNotExists = new();

            /// <summary>
            /// Replies keyed by request id, filled by MessageReceived and drained by GetResult.
            /// </summary>
            private readonly ConcurrentDictionary<string, MobileResponse> responses = new();

            /// <summary>
            /// Last activity time; while the app is hidden, the timer loop closes the connection
            /// once this is ConnectionDefinitions.Timeout seconds old.
            /// </summary>
            private DateTime startTime;

            /// <summary>
            /// connectionFinished ends CreateConnection's wait once Opened or Closed has run;
            /// timerStarted keeps a second idle loop from starting on the same connection.
            /// </summary>
            private bool connectionFinished, timerStarted;

            private HubConnection socketClient;

            private readonly CommClient commClient;

            /// <summary>
            /// Account ids the hub accepted in the last Hello reply; StartSynchronize reconnects
            /// the must-connect friends of these accounts.
            /// </summary>
            private readonly HashSet<string> acceptedUsers;

            #region Client Handling

            internal SignalingClient(CommClient client)
            {
                commClient = client;

                acceptedUsers = new();
            }

            /// <summary>
            /// Builds the HubConnection lazily with double-checked locking but does not start it.
            /// The connection sends UrlHelper.UserAgent under CommConsts.Header, routes Closed to
            /// this client and registers MessageReceived for string messages. Returns null when
            /// building failed, which every caller treats as no connection.
            /// </summary>
            private async Task<HubConnection> GetClient()
            {
                if (socketClient == null)
                {
                    await createLock.WaitAsync().ConfigureAwait(false);
                    try	
                    {
                        if (socketClient == null)
                        {
                            if (Globals.DebugConnections) LogHelper.Debug(TAG, "Create connection to " + Globals.SignalUrl);
                            try
                            {
                                socketClient = new HubConnectionBuilder()
                                    .WithUrl(Globals.SignalUrl, options => { options.Headers.Add(CommConsts.Header, UrlHelper.UserAgent); })
                                    .Build();

                                socketClient.Closed += Closed;
                                socketClient.On<string> (CommConsts.ReceiveFunction, MessageReceived);
                            }
                            catch (Exception ex)
                            {
                                LogHelper.Error(TAG, "GetClient1 - Exception: " + ex.Message + ", InnerException: " + ex.InnerException?.Message);
                            }
                        }
                    }
                    catch (Exception ex)
                    {
                        if (Globals.DebugConnections) LogHelper.Debug(TAG, "GetClient2 - Exception: " + ex.Message + ", InnerException: " + ex.InnerException?.Message);
                    }
                    finally
                    {
                        createLock.Release();
                    }
                }
                if (Globals.DebugConnections) LogHelper.Debug(TAG, $"Connection exists: {socketClient != null}");

                return socketClient;
            }

            /// <summary>
            /// Starts the connection only when it is Disconnected, so an already connected client
            /// is returned as is. After a successful open it waits in 100 ms steps, at most 1200 of
            /// them (about 120 seconds), while connectionFinished is false and the client exists.
            /// Returns the client only if it ends up Connected, otherwise null.
            /// </summary>
            private async Task<HubConnection> CreateConnection()
            {
                HubConnection newClient = null;
                var client = await GetClient().ConfigureAwait(false);

                if (client is {State: HubConnectionState.Disconnected })
                {
                    // Cleared before opening so the wait below reflects this attempt only.
                    connectionFinished = false;
                    if (await OpenConnection(client).ConfigureAwait(false))
                    {
                        for (int i = 0, timeOut = 1200; !connectionFinished && i < timeOut && socketClient != null; i++)
                        {
                            await Task.Delay(100).ConfigureAwait(false);
                        }
                    }
                }

                newClient = (client is { State: HubConnectionState.Connected })
                    ? client
                    : null;

                return newClient;
            }

            /// <summary>
            /// StartAsync failures are logged, not thrown; success is judged only by the resulting
            /// State, and on Connected Opened ends the connect wait and starts the idle timer.
            /// </summary>
            private async Task<bool> OpenConnection(HubConnection client)
            {
                var result = false;

                if (Globals.DebugConnections) LogHelper.Debug(TAG, "Open connection.");
                try
                {
                    await client.StartAsync().ConfigureAwait(false);
                }
                catch (Exception e)
                {
                    LogHelper.Error(TAG, "OpenConnection - Exception: " + e.Message + ", InnerException: " + e.InnerException?.Message);
                }

                if (client.State == HubConnectionState.Connected)
                {
                    result = true;

                    Opened();
                }

                return result;
            }

            /// <summary>
            /// Waits at most 10 seconds for StopAsync and does not dispose the connection; disposal
            /// happens in FreeClient, called from the Closed handler or after a failed start.
            /// </summary>
            private async Task CloseConnection()
            {
                if (Globals.DebugConnections) LogHelper.Debug(TAG, "Close connection.");
                try
                {
                    if (socketClient != null)
                    {
                        await Task.WhenAny(socketClient.StopAsync(), Task.Delay(10000)).ConfigureAwait(false);
                    }
                }
                catch (Exception e)
                {
                    LogHelper.Debug(TAG, "CloseConnection - Exception: " + e.Message + ", InnerException: " + e.InnerException?.Message);
                }
            }

            /// <summary>
            /// Clearing the field makes GetClient build a fresh connection next time and ends the
            /// idle loop and the waits in GetResult and CreateConnection, which all stop when
            /// socketClient is null.
            /// </summary>
            private async void FreeClient()
            {
                if (socketClient != null)
                {
                    await socketClient.DisposeAsync().ConfigureAwait(false);
                    socketClient = null;
                }
            }

            #endregion

            #region TimeOut handling

            /// <summary>
            /// Called on every send with resetTimeout and on every received message except ping
            /// replies.
            /// </summary>
            private void ResetTimeoutTimer()
            {
                startTime = DateTime.Now;
            }

            /// <summary>
            /// Starts at most one long-running loop per connection, and none in always-connected
            /// mode. Each second: while the app is visible the idle time is not checked and every
            /// 30 visible seconds StartSynchronize runs; while hidden, the connection is closed
            /// once ConnectionDefinitions.Timeout seconds have passed since startTime. Example with
            /// a timeout of 300: the app goes to the background right after a send, and about 300
            /// seconds later the loop closes the connection unless another send or reply moved
            /// startTime.
            /// </summary>
            private async void StartTimer()
            {
                if (!Globals.AlwaysConnected && !timerStarted)
                {
                    await timerLock.WaitAsync().ConfigureAwait(false);

                    try
                    {
                        if (!timerStarted)
                        {
                            timerStarted = true;

                            ResetTimeoutTimer();
                            // StartNew with an async lambda yields a Task whose own task only
                            // covers the lambda up to its first await, so timerLock is released
                            // quickly while the loop keeps running in the background.
                            await Task.Factory.StartNew(async () =>
                            {
                                var syncCount = 0;
                                var isTimedOut = false;
                                while (!isTimedOut && socketClient != null)
                                {
                                    await Task.Delay(1000);
                                    // Visible time only counts toward synchronization; a visible
                                    // app is never timed out here.
                                    if (Globals.AppVisible)
                                    {
                                        syncCount++;

                                        if (syncCount == 30 && !isTimedOut)
                                        {
                                            StartSynchronize();
                                            syncCount = 0;
                                        }
                                    }
                                    else if ((DateTime.Now - startTime).TotalSeconds >= ConnectionDefinitions.Timeout)
                                    {
                                        isTimedOut = true;
                                        timerStarted = false;
                                        if (Globals.DebugConnections) LogHelper.Debug(TAG, "Timed out.");
                                        await CloseConnection();
                                    }
                                }
                                // Timed out or its client freed: the next connection starts the timer again.
                                timerStarted = false;
                            }, CancellationToken.None, TaskCreationOptions.LongRunning, TaskScheduler.Default).ConfigureAwait(false);
                        }
                    }
                    catch (Exception e)
                    {
                        if (Globals.DebugConnections) LogHelper.Debug(TAG, "Timer - Exception: " + e.Message + ", InnerException: " + e.InnerException?.Message);
                    }
                    finally
                    {
                        timerLock.Release();
                    }
                }
            }

            #endregion

            #region Send/Receive

            /// <summary>
            /// Polls responses every 10 ms; timeOutSeconds times 100 polls gives roughly the
            /// timeout in seconds, e.g. the default 120 gives 12000 polls and Ping's 5 gives 500.
            /// Stops early when the connection is freed. Removes and returns the reply, or returns
            /// null on timeout or closed connection, which every caller maps to its failure value.
            /// </summary>
            private async Task<MobileResponse> GetResult(string key, int timeOutSeconds = 120)
            {
                for (int i = 0, timeOut = timeOutSeconds * 100; !responses.ContainsKey(key) && i < timeOut && socketClient != null; i++)
                {
                    await Task.Delay(10).ConfigureAwait(false);
                }

                if (responses.ContainsKey(key))
                {
                    responses.TryRemove(key, out var result);
                    return result;
                }
                if (Globals.DebugConnections) LogHelper.Debug(TAG, "GetResult - Timed out or connection closed.");

                return null;
            }

            /// <summary>
            /// Callers pass a fresh Guid when they will wait with GetResult and an empty string for
            /// requests whose reply is not awaited; the full JSON is logged only when DebugMessage
            /// is set.
            /// </summary>
            private string CreateSendRequest(string id, RequestType sendType, Dictionary<string, object> parameters)
            {
                var result = JsonHelper.ConvertToJson(new MobileRequest { Id = id, Type = sendType, Parameters = parameters });

                if (Globals.DebugConnections) LogHelper.Debug(TAG, $"CreateSendRequest - Length: {(string.IsNullOrWhiteSpace(result) ? 0 : result.Length)}, Type: {sendType}, Id: {id}, Value: {(Globals.DebugMessage ? result : string.Empty)}");

                return result;
            }

            /// <summary>
            /// Waits in one-second steps, without limit, until the outer client reports
            /// SignalingStarted. Then asks the hub to relay a Data connect for each must-connect
            /// friend of every accepted account and resends queued invites; only invites the hub
            /// confirmed are deleted from the local queue, so the others are tried again on the
            /// next run.
            /// </summary>
            internal async void StartSynchronize()
            {
                while (!commClient.SignalingStarted)
                {
                    await Task.Delay(1000).ConfigureAwait(false);
                }

                // Iterates a copy because a concurrent Hello clears and refills acceptedUsers.
                foreach (var userId in new List<string>(acceptedUsers))
                {
                    var friendIds = await FriendsDb.GetMustConnectFriends(userId, false).ConfigureAwait(false);
                    foreach (var friendId in friendIds)
                    {
                        ConnectPeer(userId, friendId);
                    }
                }

                var sendedInvites = new HashSet<string>();
                var invitesToSend = await FriendsDb.GetInvitesToSend().ConfigureAwait(false);
                foreach (var invite in invitesToSend)
                {
                    if (await SaveInvite(invite.FromUser, invite.ToUserIds).ConfigureAwait(false))
                    {
                        sendedInvites.Add(invite.Id);
                    }
                }

                await FriendsDb.DeleteInvitesToSend(sendedInvites).ConfigureAwait(false);
            }

            /// <summary>
            /// Addressed from the receiver's point of view, as in SendSignalMessage: UserId is the
            /// friend who should connect, FriendId the local account.
            /// </summary>
            private async void ConnectPeer(string from, string to)
            {
                await TransferMessage(new()
                {
                    UserId = to,
                    FriendId = from,
                    Peer = PeerType.Data,
                    Type = RtcType.Connect,
                    SourceType = SourceTypes.App,
                    TargetType = TargetTypes.Automatic,
                }, false).ConfigureAwait(false);
            }

            /// <summary>
            /// Applies invites pushed by the hub or returned by Hello, keyed by local account id.
            /// Finished acceptances become friends, invites from existing friends are collected in
            /// finishedFriendIds, and all others are stored or updated. Every invite handled
            /// without error is echoed back in one InvokeRemoveInvites request so the hub drops it.
            /// Accounts with newly stored invites are reported to FormOrNoteHelper.OnInvites, and
            /// each account that already had friends among the senders sends them a finished
            /// Accepted invite through SaveInvite.
            /// </summary>
            private async void AddInvites(Dictionary<string, HashSet<InviteProfile>> invites)
            {
                var counts = new HashSet<string>();
                var newFinishedFriends = false;
                var finishedFriendIds = new Dictionary<string, HashSet<string>>();
                var readyForDelete = new Dictionary<string, HashSet<InviteProfile>>();

                foreach (var userId in invites.Keys)
                {
                    var hasAccepted = false;
                    var hasNewInvites = false;
                    var hasNotAccepted = false;
                    foreach (var invite in invites[userId])
                    {
                        var error = false;
                        var countIt = false;

                        // A finished acceptance is inserted as a friend and never counts toward
                        // the invite notification.
                        if (invite.InviteType == InviteType.Accepted && invite.Finished)
                        {
                            countIt = false;
                            // Only a change for the signed-in account sets the flag for new
                            // finished friends.
                            if (userId == Globals.User?.Id)
                            {
                                newFinishedFriends = true;
                            }

                            var insert = await FriendsDb.InsertFriends(userId, new() { invite }, true).ConfigureAwait(false);
                            error = !insert.Success;
                        }
                        else
                        {
                            // Already friends: the invite is not stored, but the sender is
                            // answered below with a finished Accepted invite.
                            var relationship = await FriendsDb.GetRelationship(userId, invite.Id).ConfigureAwait(false);
                            if (relationship == RelationshipType.Friends)
                            {
                                if (userId == Globals.User?.Id)
                                {
                                    newFinishedFriends = true;
                                }

                                if (finishedFriendIds.ContainsKey(userId))
                                {
                                    finishedFriendIds[userId].Add(invite.Id);
                                }
                                else
                                {
                                    finishedFriendIds.Add(userId, new() { invite.Id });
                                }

                            }
                            else
                            {
                                var insert = await FriendsDb.InsertOrUpdateInvites(userId, invite).ConfigureAwait(false);
                                error = !insert.Success;
                                // Invites that were already stored do not count, so a repeated
                                // delivery does not notify again.
                                countIt = !insert.AlwaysExisting;
                            }
                        }

                        if (!error)
                        {
                            if (countIt)
                            {
                                switch (invite.InviteType)
                                {
                                    case InviteType.NewInvite:
                                        hasNewInvites = true;
                                        break;
                                    case InviteType.Accepted:
                                        hasAccepted = true;
                                        break;
                                    case InviteType.NotAccepted:
                                        hasNotAccepted = true;
                                        break;
                                }
                            }

                            // Queued for removal on the hub, including invites from existing
                            // friends, which took no database write.
                            if (readyForDelete.ContainsKey(userId))
                            {
                                readyForDelete[userId].Add(invite);
                            }
                            else
                            {
                                readyForDelete.Add(userId, new() { invite });
                            }
                        }
                    }

                    if (hasAccepted || hasNewInvites || hasNotAccepted)
                    {
                        counts.Add(userId);
                    }
                }

                if (counts.Count > 0 || newFinishedFriends)
                {
                    FormOrNoteHelper.OnInvites(counts, newFinishedFriends);
                }

                if (readyForDelete.Count > 0)
                {
                    // An empty id sends the removal without awaiting a reply.
                    const string all = "";
                    const RequestType sendType = RequestType.InvokeRemoveInvites;
                    var parameters = new Dictionary<string, object>
                        {
                            { "InvitesToDelete", readyForDelete },
                        };
                    var request = CreateSendRequest(all, sendType, parameters);
                    await SendMessage(request, true).ConfigureAwait(false);
                }

                if (finishedFriendIds.Count > 0)
                {
                    foreach (var userId in finishedFriendIds.Keys)
                    {
                        var profile = await AccountsDb.GetShortProfile(userId).ConfigureAwait(false);
                        var fromUser = new InviteProfile
                        {
                            Id = profile.Id,
                            Finished = true,
                            Name = profile.Name,
                            Picture = profile.Picture,
                            InviteType = InviteType.Accepted,
                            TimeTicks = DateTime.UtcNow.Ticks,
                        };
                        // Tells each already-friend sender that the invite is finished, with a
                        // fresh timestamp and the local account's profile.
                        await SaveInvite(fromUser, finishedFriendIds[userId]).ConfigureAwait(false);
                    }
                }
            }

            /// <summary>
            /// Deletes invites the hub withdrew and notifies only accounts where a local delete
            /// actually happened; the new-friends flag is always false here.
            /// </summary>
            private async void RemoveInvites(Dictionary<string, HashSet<InviteProfile>> invites)
            {
                var counts = new HashSet<string>();
                foreach (var userId in invites.Keys)
                {
                    var hasAccepted = false;
                    var hasNewInvites = false;
                    var hasNotAccepted = false;
                    foreach (var invite in invites[userId])
                    {
                        if (await FriendsDb.RemoveInvite(userId, invite).ConfigureAwait(false))
                        {
                            switch (invite.InviteType)
                            {
                                case InviteType.NewInvite:
                                    hasNewInvites = true;
                                    break;
                                case InviteType.Accepted:
                                    hasAccepted = true;
                                    break;
                                case InviteType.NotAccepted:
                                    hasNotAccepted = true;
                                    break;
                            }
                        }
                    }

                    if (hasAccepted || hasNewInvites || hasNotAccepted)
                    {
                        counts.Add(userId);
                    }
                }

                if (counts.Count > 0)
                {
                    FormOrNoteHelper.OnInvites(counts, false);
                }
            }

            /// <summary>
            /// Ends CreateConnection's wait; the idle time is tracked separately through startTime.
            /// </summary>
            private void ResetConnectionTimeout()
            {
                connectionFinished = true;
            }

            /// <summary>
            /// Returns false without throwing when there is no client, it is not Connected, or
            /// SendAsync fails; it never connects on its own. Pings and verification requests pass
            /// resetTimeout false so they do not extend the idle timeout.
            /// </summary>
            private async Task<bool> SendMessage(string message, bool resetTimeout = true)
            {
                var result = true;

                if (resetTimeout) ResetTimeoutTimer();

                var client = await GetClient().ConfigureAwait(false);
                if (client == null)
                {
                    result = false;
                    if (Globals.DebugConnections) LogHelper.Debug(TAG, "SendMessage - Client is null.");
                }
                else if (client.State != HubConnectionState.Connected)
                {
                    result = false;
                    if (Globals.DebugConnections) LogHelper.Debug(TAG, $"SendMessage - Not connected. - {client.State}");
                }
                else
                {
                    try
                    {
                        await client.SendAsync(CommConsts.ReceiveFunction, message).ConfigureAwait(false);
                    }
                    catch (Exception e)
                    {
                        result = false;
                        if (Globals.DebugConnections) LogHelper.Debug(TAG, "SendMessage - Exception: " + e.Message + ", InnerException: " + e.InnerException?.Message);
                    }
                }

                return result;
            }

            /// <summary>
            /// Runs right after a successful StartAsync, before OpenConnection returns.
            /// </summary>
            private void Opened()
            {
                ResetConnectionTimeout();
                StartTimer();

                if (Globals.DebugConnections) LogHelper.Debug(TAG, "Client opened");
            }

            /// <summary>
            /// Handler for the hub's Closed event, raised by StopAsync, the idle timeout, a failed
            /// ping or a dropped link: frees the connection and lets the outer client reset its
            /// state and possibly schedule a reconnect.
            /// </summary>
            private Task Closed(Exception e)
            {
                ResetConnectionTimeout();
                FreeClient();
                commClient?.OnClosed();

                if (e != null) LogHelper.Debug(TAG, e.Message);
                if (Globals.DebugConnections) LogHelper.Debug(TAG, "Client closed");

                return Task.CompletedTask;
            }

            /// <summary>
            /// Handles each incoming message on a pool thread. Messages with an Id are stored for
            /// GetResult; messages without an Id but with a Value are events dispatched by type,
            /// and unknown types are ignored. Parsing errors inside the dispatch are logged with
            /// the raw message.
            /// </summary>
            private async void MessageReceived(string message)
            {
                await Task.Run(() =>
                {
                    if (!string.IsNullOrWhiteSpace(message))
                    {
                        var response = JsonHelper.ConvertToObject<MobileResponse>(message);
                        if (response != null)
                        {
                            // Ping replies do not count as activity, so periodic pings alone do
                            // not keep a hidden app connected.
                            if (response.Type != ResponseType.ReturnPing) ResetTimeoutTimer();
                            if (Globals.DebugConnections) LogHelper.Debug(TAG, $"MessageReceived - Type: {response.Type}, Id: {response.Id}, Value: {(Globals.DebugMessage ? response.Value : string.Empty)}");

                            if (!string.IsNullOrWhiteSpace(response.Id))
                            {
                                // TryAdd keeps the first reply when the same id arrives twice.
                                responses.TryAdd(response.Id, response);
                            }
                            else if (response.Value != null)
                            {
                                try
                                {
                                    switch (response.Type)
                                    {
                                        case ResponseType.InvokeAddInvites:
                                            var sended = JsonHelper.ConvertToObject<Dictionary<string, HashSet<InviteProfile>>>(response.Value);
                                            if (sended != null)
                                            {
                                                AddInvites(sended);
                                            }

                                            break;
                                        case ResponseType.InvokeRemoveInvites:
                                            var removed = JsonHelper.ConvertToObject<Dictionary<string, HashSet<InviteProfile>>>(response.Value);
                                            if (removed != null)
                                            {
                                                RemoveInvites(removed);
                                            }

                                            break;
                                        case ResponseType.InvokeRtcMessage:
                                            var rtcMessage = JsonHelper.ConvertToObject<RtcMessage>(response.Value);
                                            if (rtcMessage != null)
                                            {
                                                // Relayed WebRTC signaling from a friend;
                                                // isReconnect is false, so an incoming Offer may
                                                // create a peer that is allowed to reconnect.
                                                commClient.Rtc.HandleMessages(rtcMessage, false);
                                            }
                                            break;
                                    }
                                }
                                catch (Exception e)
                                {
                                    LogHelper.Debug(TAG + " - MessageReceived", $"Type: {response.Type}, Error: {e.Message}, Message:\r\n{message}\r\nValue:\r\n{response.Value.GetType()}");
                                }
                            }
                        }
                    }
                }).ConfigureAwait(false);
            }

            #endregion

            #region ResponseHandling

            /// <summary>
            /// Succeeds when the hub returns a parseable ExtendedConfig, with or without ICE
            /// servers; servers that are present replace RtcClient's list for peers created
            /// afterwards.
            /// </summary>
            internal async Task<bool> GetConfig()
            {
                var result = false;
                var waitId = Guid.NewGuid().ToString();

                var request = CreateSendRequest(waitId, RequestType.GetExtendedConfig, null);
                await SendMessage(request).ConfigureAwait(false);

                var response = await GetResult(waitId).ConfigureAwait(false);

                if (response?.Type == ResponseType.ReturnGetExtendedConfig)
                {
                    var config = JsonHelper.ConvertToObject<ExtendedConfig>(response.Value);
                    if (config != null)
                    {
                        result = true;
                        if (config.IceServers != null)
                        {
                            commClient.Rtc.AddIceServers(config.IceServers);
                        }
                    }
                }

                return result;
            }

            /// <summary>
            /// Sends only an MD5 hash of the password together with the current account id, so
            /// Globals.User must be set. A returned Validation is saved locally with the same hash,
            /// an id of "-" and the new desktop description; null means no or unparsable reply.
            /// </summary>
            internal async Task<Validation> CreateAnonymousValidation(string password)
            {
                Validation result = null;

                var hash = Crypt.StrMD5(password);

                var waitId = Guid.NewGuid().ToString();
                const RequestType sendType = RequestType.ConnectDesktop;
                var parameters = new Dictionary<string, object>
                {
                    { "Hash", hash },
                    { "User", Globals.User.Id },
                };

                var request = CreateSendRequest(waitId, sendType, parameters);
                await SendMessage(request).ConfigureAwait(false);

                var response = await GetResult(waitId).ConfigureAwait(false);

                if (response?.Type == ResponseType.ReturnConnectDesktop)
                {
                    result = JsonHelper.ConvertToObject<Validation>(response.Value);
                    if (result != null)
                    {
                        result.Id = "-";
                        result.Hash = hash;
                        result.Description = Resources.Strings.GlobalResources.NewDesktop;
                        await ClientsDb.Instance.SaveClient(result);
                    }
                }

                return result;
            }

            /// <summary>
            /// Opens the connection itself through CreateConnection, so it works without a prior
            /// StartSignaling; returns false when no connection could be made or no matching reply
            /// arrived.
            /// </summary>
            internal async Task<bool> SendFeedback(string eMail, string feedback)
            {
                var result = false;

                var client = await CreateConnection();
                if (client != null)
                {
                    var waitId = Guid.NewGuid().ToString();
                    const RequestType sendType = RequestType.SendFeedback;
                    var parameters = new Dictionary<string, object>
                        {
                            { "Mail", eMail },
                            { "Feedback", feedback },
                            { "Client", PlatformHelper.Version + " - " + PlatformHelper.OSName },
                        };
                    var request = CreateSendRequest(waitId, sendType, parameters);
                    await SendMessage(request).ConfigureAwait(false);

                    var response = await GetResult(waitId).ConfigureAwait(false);

                    if (response?.Type == ResponseType.ReturnFeedback)
                    {
                        result = JsonHelper.ConvertToObject<bool>(response.Value);
                    }
                }
                return result;
            }

            /// <summary>
            /// The value goes under Mail or Phone depending on mode, with the two-letter language
            /// code of the current thread culture. Sending does not reset the idle timer, and a
            /// failed send returns false at once instead of waiting up to 120 seconds for a reply.
            /// </summary>
            internal async Task<bool> GenerateVerificationCode(string authToVerify, AuthMode mode)
            {
                var result = false;

                var client = await CreateConnection();
                if (client != null)
                {

                    var waitId = Guid.NewGuid().ToString();
                    const RequestType sendType = RequestType.GenerateVerificationCode;
                    var parameters = new Dictionary<string, object>
                        {
                            { mode == AuthMode.EMail ? "Mail" : "Phone", authToVerify },
                            { "Language", Thread.CurrentThread.CurrentCulture.TwoLetterISOLanguageName },
                        };
                    var request = CreateSendRequest(waitId, sendType, parameters);

                    if (!await SendMessage(request, false).ConfigureAwait(false))
                    {
                        result = false;
                    }
                    else
                    {
                        var response = await GetResult(waitId).ConfigureAwait(false);

                        if (response?.Type == ResponseType.ReturnGenerateVerificationCode)
                        {
                            result = JsonHelper.ConvertToObject<bool>(response.Value);
                        }
                    }
                }
                return result;
            }

            /// <summary>
            /// Same pattern as GenerateVerificationCode: its own connection, no idle reset, and an
            /// immediate false when the send fails.
            /// </summary>
            internal async Task<bool> VerifyCode(string authToVerify, string code)
            {
                var result = false;

                var client = await CreateConnection();
                if (client != null)
                {
                    var waitId = Guid.NewGuid().ToString();
                    const RequestType sendType = RequestType.VerifyCode;
                    var parameters = new Dictionary<string, object>
                        {
                            { "Code", code },
                            { "Mail", authToVerify },
                        };

                    var request = CreateSendRequest(waitId, sendType, parameters);

                    if (!await SendMessage(request, false).ConfigureAwait(false))
                    {
                        result = false;
                    }
                    else
                    {
                        var response = await GetResult(waitId).ConfigureAwait(false);

                        if (response?.Type == ResponseType.ReturnVerifyCode)
                        {
                            result = JsonHelper.ConvertToObject<bool>(response.Value);
                        }
                    }
                }
                return result;
            }

            /// <summary>
            /// Returns null on timeout or when the reply has another type.
            /// </summary>
            internal async Task<InviteLink> GetInviteLinkIDAndText(ShortProfile inviteUser)
            {
                InviteLink result = null;

                var waitId = Guid.NewGuid().ToString();
                const RequestType sendType = RequestType.GetInviteLinkAndText;
                var parameters = new Dictionary<string, object>{
                        { "InviteUser", inviteUser },
                        { "Language", Thread.CurrentThread.CurrentCulture.TwoLetterISOLanguageName },
                    };

                var request = CreateSendRequest(waitId, sendType, parameters);
                await SendMessage(request).ConfigureAwait(false);

                var response = await GetResult(waitId).ConfigureAwait(false);

                if (response?.Type == ResponseType.ReturnGetInviteLinkAndText)
                {
                    result = JsonHelper.ConvertToObject<InviteLink>(response.Value);
                }

                return result;
            }

            /// <summary>
            /// Requires Globals.User; returns null without a matching reply, which the outer
            /// SearchUser turns into an empty list.
            /// </summary>
            internal async Task<List<ShortProfile>> SearchUser(string queryString)
            {
                List<ShortProfile> result = null;

                var waitId = Guid.NewGuid().ToString();
                const RequestType sendType = RequestType.SearchUser;
                var parameters = new Dictionary<string, object>{
                        { "Query", queryString },
                        { "User", Globals.User.Id },
                    };

                var request = CreateSendRequest(waitId, sendType, parameters);
                await SendMessage(request).ConfigureAwait(false);

                var response = await GetResult(waitId).ConfigureAwait(false);

                if (response?.Type == ResponseType.ReturnSearchUser)
                {
                    result = JsonHelper.ConvertToObject<List<ShortProfile>>(response.Value);
                }

                return result;
            }

            /// <summary>
            /// Announces local accounts to the hub and applies the reply, on the thread pool.
            /// Accounts that opted out of the directory are sent with Name and Picture set to "-",
            /// changing the profile objects of the passed set. Returns true only when the hub
            /// accepted at least one account; only accepted accounts enter Globals.UsersOnline, get
            /// their details stored and start a synchronization.
            /// </summary>
            internal Task<bool> Hello(HashSet<ShortProfile> users)
            {
                return Task.Run(async () =>
                {
                    var result = false;

                    var newOnlineUsers = new Dictionary<string, ShortProfile>();
                    foreach (var user in users)
                    {
                        newOnlineUsers.Add(user.Id, user);
                        var showInDirectory = await SettingsDb.GetBoolValueAsync(user.Id, string.Empty, SettingsDb.SHOWINDIRECTORY, true).ConfigureAwait(false);
                        if (!showInDirectory)
                        {
                            user.Name = "-";
                            user.Picture = "-";
                        }
                    }

                    var waitId = Guid.NewGuid().ToString();
                    const RequestType sendType = RequestType.Hello;
                    var parameters = new Dictionary<string, object>{
                            { "Ids", users },
                            { "LastNewsId", await NewsDb.GetLastNewsId() },
                            { "DeviceId", Globals.DeviceId },
                            { "MessageId", Globals.MessageIds.MessageId },
                            { "Client", PlatformHelper.Version + " - " + PlatformHelper.OSName },
                        };

                    var request = CreateSendRequest(waitId, sendType, parameters);
                    await SendMessage(request).ConfigureAwait(false);

                    var resposeResult = await GetResult(waitId).ConfigureAwait(false);

                    if (resposeResult?.Type == ResponseType.ReturnHello)
                    {
                        var helloResult = JsonHelper.ConvertToObject<HelloResult>(resposeResult.Value);
                        if (helloResult != null)
                        {
                            // Persisted so the ads flag is known before the next Hello reply.
                            Globals.CanShowAds = helloResult.CanShowAds;

                            await SettingsDb.SetGlobalBoolValueAsync(SettingsDb.CANSHOWADS, Globals.CanShowAds).ConfigureAwait(false);

                            // Invites
                            if (helloResult.Invites != null)
                            {
                                AddInvites(helloResult.Invites);
                            }

                            // Peers fest stellen die wiederverbinden müssen
                            if (helloResult.MustConnects != null)
                            {
                                foreach (var userId in helloResult.MustConnects.Keys)
                                {
                                    foreach (var friendId in helloResult.MustConnects[userId])
                                    {
                                        // Must-connect entries are saved only for pairs that are
                                        // already friends locally.
                                        if (await FriendsDb.IsFriend(userId, friendId, true).ConfigureAwait(false))
                                        {
                                            // In die vorhandenen Mit dem alwaysconnect-Flag versehen
                                            await FriendsDb.SaveMustConnectFriend(userId, friendId, true).ConfigureAwait(false);
                                        }
                                    }
                                }
                            }

                            // News
                            if (helloResult.News != null)
                            {
                                NewsDb.SaveNews(helloResult.News);
                            }

                            // Senden letzte Synchronisation
                            if (helloResult.AcceptedUsers != null)
                            {
                                // The result depends only on AcceptedUsers: a reply without it
                                // returns false even though invites and news were applied.
                                result = helloResult.AcceptedUsers.Count > 0;

                                // Replaced rather than merged, so an account the hub no longer
                                // accepts drops out of StartSynchronize.
                                acceptedUsers.Clear();
                                foreach (var user in helloResult.AcceptedUsers)
                                {
                                    acceptedUsers.Add(user.Id);
                                }

                                // Fires when the hub accepted a different number of accounts than
                                // were announced, e.g. two sent and one accepted.
                                if (acceptedUsers.Count != newOnlineUsers.Count)
                                {
                                    Globals.Notify.OnAlwaysConnectedUsers(acceptedUsers);
                                }

                                foreach (var id in newOnlineUsers.Keys)
                                {
                                    // Accounts already online keep their existing entry.
                                    if (acceptedUsers.Contains(id) && !Globals.UsersOnline.ContainsKey(id))
                                    {
                                        Globals.UsersOnline.TryAdd(id, newOnlineUsers[id]);
                                    }
                                }

                                foreach (var user in helloResult.AcceptedUsers)
                                {
                                    await AccountsDb.SetAccountDetails(user).ConfigureAwait(false);
                                }

                                StartSynchronize();
                            }
                        }
                    }

                    return result;
                });
            }

            /// <summary>
            /// Not awaited for a reply; the empty id means any answer is ignored.
            /// </summary>
            internal async Task Goodbye(HashSet<string> ids)
            {
                const string all = "";
                const RequestType sendType = RequestType.Goodbye;
                var parameters = new Dictionary<string, object> { { "Ids", ids } };

                var request = CreateSendRequest(all, sendType, parameters);
                await SendMessage(request).ConfigureAwait(false);
            }

            internal async Task<InviteProfile> GetInvite(string linkId)
            {
                InviteProfile result = null;
                var waitId = Guid.NewGuid().ToString();
                const RequestType sendType = RequestType.GetInvite;
                var parameters = new Dictionary<string, object> { { "LinkId", linkId } };

                var request = CreateSendRequest(waitId, sendType, parameters);
                await SendMessage(request).ConfigureAwait(false);

                var response = await GetResult(waitId).ConfigureAwait(false);
                if (response?.Type == ResponseType.ReturnInvite)
                {
                    result = JsonHelper.ConvertToObject<InviteProfile>(response.Value);
                }

                return result;
            }

            /// <summary>
            /// True only when the hub answers ReturnSaveInvite with true; StartSynchronize deletes
            /// a queued invite only on true.
            /// </summary>
            internal async Task<bool> SaveInvite(InviteProfile fromUser, HashSet<string> toUserIds)
            {
                var result = false;
                var waitId = Guid.NewGuid().ToString();
                const RequestType sendType = RequestType.SaveInvite;
                var parameters = new Dictionary<string, object> { { "FromUser", fromUser }, { "ToUserIds", toUserIds } };

                var request = CreateSendRequest(waitId, sendType, parameters);
                await SendMessage(request).ConfigureAwait(false);

                var response = await GetResult(waitId).ConfigureAwait(false);
                if (response?.Type == ResponseType.ReturnSaveInvite)
                {
                    result = JsonHelper.ConvertToObject<bool>(response.Value);
                }
                return result;
            }

            /// <summary>
            /// Asks the hub to relay an RtcMessage to message.UserId, with voIP passed along as a
            /// flag. Returns true only for TransferResult.Success; no reply counts as Failed.
            /// UserNotExists saves a NoLongerActive warning once per pair, with the pair turned to
            /// the local point of view (local account as UserId); DesktopActive notifies about the
            /// local sending account.
            /// </summary>
            internal async Task<bool> TransferMessage(RtcMessage message, bool voIP)
            {
                var result = TransferResult.Failed;

                var waitId = Guid.NewGuid().ToString();
                const RequestType sendType = RequestType.TransferMessage;
                var parameters = new Dictionary<string, object>{
                        { "VoIP", voIP },
                        { "Data", message },
                        { "NewVersion", true },
                    };

                var request = CreateSendRequest(waitId, sendType, parameters);
                await SendMessage(request).ConfigureAwait(false);

                var response = await GetResult(waitId).ConfigureAwait(false);

                if (response?.Type == ResponseType.ReturnTransferMessage)
                {
                    var transfer = JsonHelper.ConvertToObject<TransferResult>(response.Value);

                    if (transfer == TransferResult.UserNotExists)
                    {
                        var users = new PeerUsers
                        {
                            UserId = message.FriendId,
                            FriendId = message.UserId,
                        };

                        if (!userNotExists.Contains(users.ToString()))
                        {
                            _ = userNotExists.TryAdd(users.ToString());
                            if (await FriendsDb.SaveWarningAsInfoMessage(users, WarningType.NoLongerActive).ConfigureAwait(false))
                            {
                                FormOrNoteHelper.OnWarning(users, WarningType.NoLongerActive);
                            }
                        }
                    }

                    if (transfer == TransferResult.DesktopActive)
                    {
                        FormOrNoteHelper.OnDesktop(message.FriendId);
                    }

                    result = transfer;
                }

                return result == TransferResult.Success;
            }
            #endregion

            #region SignalingHandles

            /// <summary>
            /// The order matters: connection first, then GetConfig so ICE servers are set before
            /// Hello triggers synchronization and calls, then Hello. Any failed step frees the
            /// client so the next attempt builds a new connection.
            /// </summary>
            internal async Task<bool> StartSignaling(HashSet<ShortProfile> ids)
            {
                if (Globals.DebugConnections) LogHelper.Debug(TAG, "StartSignaling - Start");

                var started = await CreateConnection() != null;
                if (started)
                {
                    started = await GetConfig().ConfigureAwait(false);
                    if (started)
                    {
                        started = await Hello(ids).ConfigureAwait(false);

                        if (Globals.DebugConnections) LogHelper.Debug(TAG, "StartSignaling - Finished " + (started ? "successfully" : "failed") + ".");
                    }
                }

                if (!started)
                {
                    // Also needed when the connection never opened, because then no Closed event
                    // frees it.
                    FreeClient();
                }

                return started;
            }

            /// <summary>
            /// With sendWakeMe it first sends SignalOffline with the message id and client version,
            /// without waiting for a reply; the close that follows raises Closed, which resets the
            /// outer client.
            /// </summary>
            internal async Task StopSignaling(bool sendWakeMe)
            {
                if (sendWakeMe)
                {
                    const string all = "";
                    const RequestType sendType = RequestType.SignalOffline;
                    var parameters = new Dictionary<string, object> { { "MessageId", Globals.MessageIds.MessageId }, { "Client", PlatformHelper.Version + " - " + PlatformHelper.OSName } };

                    var request = CreateSendRequest(all, sendType, parameters);

                    await SendMessage(request).ConfigureAwait(false);
                }

                if (Globals.DebugConnections) LogHelper.Debug(TAG, "StopSignaling.");

                await CloseConnection().ConfigureAwait(false);
            }

            /// <summary>
            /// Returns false without sending when not connected. A reply must arrive within 5
            /// seconds, otherwise the connection is closed, which runs the Closed handling; the
            /// ping itself does not reset the idle timer.
            /// </summary>
            internal async Task<bool> Ping()
            {
                var result = socketClient != null && socketClient.State == HubConnectionState.Connected;

                if (result)
                {
                    var waitId = Guid.NewGuid().ToString();
                    const RequestType sendType = RequestType.Ping;
                    var request = CreateSendRequest(waitId, sendType, null);
                    await SendMessage(request, false).ConfigureAwait(false);

                    var response = await GetResult(waitId, 5).ConfigureAwait(false);
                    result = response != null;
                    if (!result)
                    {
                        await CloseConnection().ConfigureAwait(false);
                    }
                }

                return result;
            }
            #endregion

            #region Dispose handling

            public void Dispose()
            {
                FreeClient();
            }
            #endregion
        }

        #endregion
    }

    #endregion

    #region Public methods

    partial class CommClient
    {
        /// <summary>
        /// Forwards unchanged to the helper, which handles multi-friend sends and their results.
        /// </summary>
        internal Task<List<MultiCallResult>> SendMessage(string userId, HashSet<string> friendIds, string groupId, string message, Quote quote, long timeTicks, long editedTicks, bool broadcast, MessageType sendType, bool allowShare, int lifetime, int count, int part, bool forwarded)
        {
            return helper.SendMessage(userId, friendIds, groupId, message, quote, timeTicks, editedTicks, broadcast, sendType, allowShare, lifetime, count, part, forwarded);
        }

        /// <summary>
        /// Returns the data peer registered for the pair in Globals.Client.Rtc, or null; the peer's
        /// own connection state is not checked here.
        /// </summary>
        internal DataPeer IsConnected(string userId, string friendId)
        {
            var users = new PeerUsers
            {
                UserId = userId,
                FriendId = friendId,
            };
    
            return (DataPeer)Globals.Client.Rtc.GetPeer(users, PeerType.Data);
        }

        /// <summary>
        /// Uses only an existing data peer and never places a call; returns false when none exists.
        /// A failed send removes the peer so that a later HandleMessageToSendAsync sets up a new
        /// call.
        /// </summary>
        internal async Task<bool> SendDirect(string userId, string friendId, RtcDataType dataType, object sendDatas)
        {
            var result = false;

            var users = new PeerUsers
            {
                UserId = userId,
                FriendId = friendId,
            };

            var peer = (DataPeer) Rtc.GetPeer(users, PeerType.Data);
            if (peer != null)
            {
                var send = await peer.SendMessage(dataType, sendDatas).ConfigureAwait(false);
                result = send;
                if (!result)
                    Rtc.RemoveDataPeer(users);
            }

            return result;
        }

        /// <summary>
        /// Fire-and-forget wrapper; the MultiCallResult is discarded.
        /// </summary>
        internal async void HandleMessageToSend(string userId, string friendId, RtcDataType dataType, object sendDatas)
        {
            _ = await HandleMessageToSendAsync(userId, friendId, dataType, sendDatas).ConfigureAwait(false);
        }

        /// <summary>
        /// Delivers one data-channel message to a friend, calling first when needed. For AudioCall,
        /// VideoCall and Reconnect, existing data and media peers of the pair are torn down first,
        /// with a Disconnect and a 5 second pause if the data peer was connected. The result starts
        /// as Success; a missing peer at the end becomes Offline, a failed send becomes ClientError
        /// and removes the peer, and a failed call keeps CallUser's result.
        /// </summary>
        internal async Task<MultiCallResult> HandleMessageToSendAsync(string userId, string friendId, RtcDataType dataType, object sendDatas)
        {
            var result = new MultiCallResult
            {
                UserId = userId,
                FriendId = friendId,
                CallResult = CallResult.Success,
            };

            var users = new PeerUsers
            {
                UserId = userId,
                FriendId = friendId,
            };

            var peer = (DataPeer)Rtc.GetPeer(users, PeerType.Data);

            // These types need a fresh data channel, so any old peer for the pair is dropped
            // below.
            var voIP = dataType == RtcDataType.AudioCall || dataType == RtcDataType.VideoCall || dataType == RtcDataType.Reconnect;
            if (voIP)
            {
                if (peer != null)
                {
                    // Read before RemoveDataPeer disposes the peer.
                    var wasConnected = peer.IsConnected;
                    Rtc.RemoveDataPeer(peer.Users);
                    if (wasConnected)
                    {
                        await Rtc.SendSignalMessage(users.FriendId, users.UserId, RtcType.Disconnect, PeerType.Data, peer.Web ? TargetTypes.Web : TargetTypes.App, null, false).ConfigureAwait(false);
                        await Task.Delay(5000).ConfigureAwait(false);
                    }

                    peer = null;
                }

                var media = (MediaPeer)Rtc.GetPeer(users, PeerType.Media);
                if (media != null)
                {
                    Rtc.RemoveMediaPeer(media.Users);
                }
            }

            // Keeps two concurrent sends to the same pair from both placing a call; the second one
            // skips CallUser and only waits below for the peer the first one set up.
            if (peer == null && !inCall.Contains(users.ToString()))
            {
                _ = inCall.TryAdd(users.ToString());

                var call = await CallUser(userId, friendId, PeerType.Data, voIP).ConfigureAwait(false);
                result.CallResult = call.CallResult;
                if (result.CallResult == CallResult.Success)
                {
                    peer = (DataPeer)Rtc.GetPeer(users, PeerType.Data);
                }
            }

            if (result.CallResult == CallResult.Success)
            {
                // Waits up to 1200 times 100 ms, about two minutes, for a peer that exists and is
                // connected, re-reading it each time because the peer is created by incoming
                // signaling.
                for (var i = 0; (peer == null || !peer.IsConnected) && i < 1200; i++)
                {
                    await Task.Delay(100).ConfigureAwait(false);
                    peer = (DataPeer)Rtc.GetPeer(users, PeerType.Data);
                }
            }

            // Removed only after waiting, so no other send starts a new call to this pair while
            // this one is still waiting.
            _ = inCall.TryRemove(users.ToString());

            if (peer == null)
            {
                if (result.CallResult == CallResult.Success) result.CallResult = CallResult.Offline;
                if (Globals.DebugConnections) LogHelper.Debug(TAG, "HandleMessageToSend - Peer is null.");
            }
            else if ((dataType != RtcDataType.AudioCall && dataType != RtcDataType.VideoCall) || CallHelper.CallerOpened)
            {
                var send = await peer.SendMessage(dataType, sendDatas).ConfigureAwait(false);
                if (!send)
                {
                    Rtc.RemoveDataPeer(users);
                    result.CallResult = CallResult.ClientError;
                    if (Globals.DebugConnections) LogHelper.Debug(TAG, "HandleMessageToSend - Can not send message.");
                }
            }

            return result;
        }

        /// <summary>
        /// Starts signaling when not started; otherwise checks the connection with a ping.
        /// reconnect is set before the ping so that, if the ping fails and closes the connection,
        /// OnClosed arms the retry timer; StartSignaling is also tried directly. When the ping
        /// succeeds and an account is given, a Hello is sent to each of its must-connect friends.
        /// </summary>
        internal async void Connect(string mustCheckConnectedUserId)
        {
            if (!SignalingStarted)
            {
                await StartSignaling().ConfigureAwait(false);
            }
            else
            {
                reconnect = true;

                if (!await Signaling.Ping().ConfigureAwait(false))
                {
                    await StartSignaling().ConfigureAwait(false);
                }
                else
                {
                    reconnect = false;

                    if (!string.IsNullOrWhiteSpace(mustCheckConnectedUserId))
                    {
                        var ids = await FriendsDb.GetMustConnectFriends(mustCheckConnectedUserId, true).ConfigureAwait(false);
                        foreach (var id in ids)
                        {
                            HandleMessageToSend(mustCheckConnectedUserId, id, RtcDataType.Hello, null);
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Does nothing when signaling is not started. Stores the reconnect wish for OnClosed,
        /// which runs after the connection closes; exceptions are only logged.
        /// </summary>
        internal async Task StopSignalingAsTask(bool reconnect = false, bool sendWakeMe = false)
        {
            await stopLock.WaitAsync().ConfigureAwait(false);

            try
            {
                if (SignalingStarted)
                {
                    this.reconnect = reconnect;
                    await Signaling.StopSignaling(sendWakeMe);
                }
            }
            catch (Exception e)
            {
                LogHelper.Debug(nameof(StopSignaling), e.Message);
            }
            finally
            {
                stopLock.Release();
            }
        }
        /// <summary>
        /// Fire-and-forget wrapper over StopSignalingAsTask.
        /// </summary>
        internal async void StopSignaling(bool reconnect = false, bool sendWakeMe = false)
        {
            await StopSignalingAsTask(reconnect, sendWakeMe);
        }

        /// <summary>
        /// Removes all media, data and control peers first, each signaling a Disconnect to its
        /// friend through the hub, then stops signaling without reconnect.
        /// </summary>
        internal void StopAll(bool sendWakeMe = false)
        {
            Rtc.RemoveAllMediaPeers();
            Rtc.RemoveAllDataPeers();
            Rtc.RemoveAllControlPeers();

            StopSignaling(false, sendWakeMe);
        }

        /// <summary>
        /// Runs on every connection end via the Closed handler. Clears the started flag and the
        /// online account list; when disposing it also disposes and nulls Signaling and Rtc. A
        /// reconnect is scheduled only when not disposing and either always-connected mode or a
        /// pending reconnect request applies; repeatCount is reset first so the retries begin with
        /// 5 second delays.
        /// </summary>
        internal void OnClosed()
        {
            SignalingStarted = false;
            if (disposing)
            {
                Signaling.Dispose();
                Signaling = null;

                Rtc.Dispose();
                Rtc = null;
            }

            Globals.UsersOnline.Clear();

            if (Globals.AlwaysConnected)
            {
                Globals.Notify.UpdateNotification();
            }

            repeatCount = 0;
            if (!disposing && (Globals.AlwaysConnected || reconnect))
            {
                EnableTimer();
            }

            reconnect = false;
        }

        /// <summary>
        /// Ensures signaling is running first and returns null if it could not start.
        /// </summary>
        internal async Task<Validation> CreateAnonymousValidation(string password)
        {
            Validation result = null;

            if (await StartSignaling().ConfigureAwait(false))
            {
                result = await Signaling.CreateAnonymousValidation(password).ConfigureAwait(false);
            }

            return result;
        }

        /// <summary>
        /// Maps the UserInfo to the ShortProfile shape the hub expects; null when signaling could
        /// not start or no reply came.
        /// </summary>
        internal async Task<InviteLink> GetInviteLinkIDAndText(UserInfo inviteUser)
        {
            InviteLink result = null;
            if (await StartSignaling().ConfigureAwait(false))
            {
                result = await Signaling.GetInviteLinkIDAndText(new()
                {
                    Id = inviteUser.Id,
                    Name = inviteUser.Name,
                    Picture = inviteUser.Picture,
                    CoverImage = inviteUser.CoverImage,
                }).ConfigureAwait(false);
            }

            return result;
        }

        /// <summary>
        /// Connect is not awaited, so the connected state appended below is read as it is at that
        /// moment; Signaling.SendFeedback opens its own connection. Token readiness, connection
        /// state and network access are appended to the feedback text.
        /// </summary>
        internal async Task<bool> SendFeedback(string eMail, string feedback)
        {
            if (!SignalingStarted)
            {
                Connect(string.Empty);
            }

            feedback += "\r\n\r\nToken: " + (Globals.MessageIds.Ready ? Resources.Strings.GlobalResources.Yes : Resources.Strings.GlobalResources.No);
            feedback += $"\r\n{Resources.Strings.GlobalResources.Connected}: {(SignalingStarted ? Resources.Strings.GlobalResources.Yes : Resources.Strings.GlobalResources.No)}, {NetworkManager.ConnectState}, {Connectivity.NetworkAccess}";

            var result = await Signaling.SendFeedback(eMail, feedback);

            return result;
        }

        /// <summary>
        /// No StartSignaling here; the nested method opens its own connection.
        /// </summary>
        internal async Task<bool> GenerateVerificationCode(string authToVerify, AuthMode mode)
        {
            var result = await Signaling.GenerateVerificationCode(authToVerify, mode).ConfigureAwait(false);

            return result;
        }

        internal async Task<bool> VerifyCode(string authToVerify, string code)
        {
            var result = await Signaling.VerifyCode(authToVerify, code).ConfigureAwait(false);

            return result;
        }

        /// <summary>
        /// Never returns null: no connection or no reply give an empty list.
        /// </summary>
        internal async Task<List<ShortProfile>> SearchUser(string queryString)
        {
            List<ShortProfile> result = null;

            if (await StartSignaling().ConfigureAwait(false))
            {
                result = await Signaling.SearchUser(queryString).ConfigureAwait(false);
            }

            return result ?? new();
        }

        internal async void Hello(ShortProfile user)
        {
            await HelloAsync(user).ConfigureAwait(false);
        }

        /// <summary>
        /// Returns false when the account is already online. When signaling is not running,
        /// starting it announces every online account from the database, not only this one, and
        /// that result is returned.
        /// </summary>
        internal async Task<bool> HelloAsync(ShortProfile user)
        {
            if (Globals.UsersOnline.ContainsKey(user.Id))
            {
                return false;
            }

            if (!SignalingStarted)
            {
                return await StartSignaling().ConfigureAwait(false);
            }

            return await Signaling.Hello(new HashSet<ShortProfile> { user }).ConfigureAwait(false);
        }

        /// <summary>
        /// Only accounts currently in Globals.UsersOnline are signed off; returns false when none
        /// was online or signaling could not start. They are removed locally once the goodbye
        /// request has been issued, whose reply is not awaited.
        /// </summary>
        internal async Task<bool> Goodbye(List<string> ids)
        {
            var result = false;
            var idsToGoodbye = new HashSet<string>();
            foreach (var userId in ids)
            {
                if (Globals.UsersOnline.ContainsKey(userId))
                {
                    idsToGoodbye.Add(userId);
                }
            }

            if (idsToGoodbye.Count > 0)
            {
                result = await StartSignaling().ConfigureAwait(false);

                if (result)
                {
                    await Signaling.Goodbye(idsToGoodbye).ConfigureAwait(false);

                    foreach (var userId in idsToGoodbye)
                    {
                        Globals.UsersOnline.TryRemove(userId, out _);
                    }

                    if (Globals.AlwaysConnected)
                    {
                        Globals.Notify.UpdateNotification();
                    }
                }
            }
            return result;
        }

        /// <summary>
        /// Returns null when signaling could not start or the reply is missing.
        /// </summary>
        internal async Task<InviteProfile> GetInvite(string linkId)
        {
            InviteProfile result = null;

            if (await StartSignaling().ConfigureAwait(false))
            {
                result = await Signaling.GetInvite(linkId).ConfigureAwait(false);
            }

            return result;
        }

        /// <summary>
        /// Sends only when signaling runs and the sending account is online; otherwise returns
        /// false without contacting the hub.
        /// </summary>
        internal async Task<bool> SaveInvite(InviteProfile fromUser, HashSet<string> toUserIds)
        {
            var result = false;

            if (await StartSignaling().ConfigureAwait(false) && Globals.UsersOnline.ContainsKey(fromUser.Id))
            {
                result = await Signaling.SaveInvite(fromUser, toUserIds).ConfigureAwait(false);
            }

            return result;
        }

        /// <summary>
        /// For each target account (one, or all online), builds sync data for each friend,
        /// optionally limited to friendFilter, and sends it through HandleMessageToSend. Sends are
        /// not awaited, so they run concurrently and each may set up its own call.
        /// </summary>
        internal async void SendSynchronize(string userId = "", HashSet<string> friendFilter = null)
        {
            var sendUsers = GetSendUsers(userId);

            foreach (var onlineUserId in sendUsers)
            {
                var friendIds = await FriendsDb.GetFriendIds(onlineUserId).ConfigureAwait(false);

                foreach (var friendId in friendIds)
                {
                    if (friendFilter == null || friendFilter.Contains(friendId))
                    {
                        var users = new PeerUsers
                        {
                            UserId = onlineUserId,
                            FriendId = friendId,
                        };
                        var syncDatas = await DataHelper.GetSyncDatas(users, null).ConfigureAwait(false);
                        HandleMessageToSend(onlineUserId, friendId, RtcDataType.Synchronize, syncDatas);
                    }
                }
            }
        }
        /// <summary>
        /// All data peers are removed first, for every account even when only one is targeted, and
        /// each friend is told Disconnect; the Hello that follows therefore goes through a fresh
        /// call per friend.
        /// </summary>
        internal async void SendHelloToAllFriends(string userId = "")
        {
            Rtc.RemoveAllDataPeers();

            var sendUsers = GetSendUsers(userId);

            foreach (var onlineUserId in sendUsers)
            {
                var friendIds = await FriendsDb.GetFriendIds(onlineUserId).ConfigureAwait(false);

                foreach (var friendId in friendIds)
                {
                    HandleMessageToSend(onlineUserId, friendId, RtcDataType.Hello, null);
                }
            }
        }

        /// <summary>
        /// Public wrappers over RtcClient; RemoveDataPeer here never triggers a reconnect.
        /// </summary>
        [Obfuscation(Exclude = false)]
        public void RemoveDataPeer(PeerUsers users)
        {
            Rtc.RemoveDataPeer(users);
        }

        [Obfuscation(Exclude = false)]
        public IDataPeer GetDataPeer(PeerUsers users)
        {
            return (IDataPeer)Rtc.GetPeer(users, PeerType.Data);
        }


        /// <summary>
        /// Does not connect directly: it asks the hub to relay a Connect to the friend, and the
        /// peer is created later by HandleMessages when the friend's signaling arrives. Checks run
        /// in order: calling oneself gives Self; no signaling gives NotInFriendsList when no local
        /// account is online and NoConnection otherwise; a sender missing from UsersOnline gives
        /// SelfOffline; then Success or ClientError depending on the relay result.
        /// </summary>
        [Obfuscation(Exclude = false)]
        public async Task<MultiCallResult> CallUser(string fromUserId, string toUserId, PeerType callType, bool voIP = false)
        {
            var result = new MultiCallResult
            {
                UserId = fromUserId,
                FriendId = toUserId,
            };
            if (toUserId == fromUserId)
            {
                result.CallResult = CallResult.Self;
            }
            else if (!await StartSignaling().ConfigureAwait(false))
            {
                result.CallResult = onlineUsers.Count == 0
                    ? CallResult.NotInFriendsList
                    : CallResult.NoConnection;
            }
            else if (!Globals.UsersOnline.ContainsKey(fromUserId))
            {
                result.CallResult = CallResult.SelfOffline;
            }
            else
            {
                var connected = await Rtc.SendSignalMessage(toUserId, fromUserId, RtcType.Connect, callType, TargetTypes.Automatic, null, voIP).ConfigureAwait(false);
                result.CallResult = connected ? CallResult.Success : CallResult.ClientError;
            }

            return result;
        }

        /// <summary>
        /// For each friend following the account, sends the deleted post ids over an open data
        /// peer. When there is no peer or the send fails, the peer is dropped and only a call is
        /// placed.
        /// </summary>
        internal async void DeletePosts(string userId, HashSet<string> deletedPosts)
        {
            var friendIds = await FriendsDb.GetFriendsFollowingMe(userId).ConfigureAwait(false);
            foreach (var friendId in friendIds)
            {
                var users = new PeerUsers
                {
                    UserId = userId,
                    FriendId = friendId,
                };

                var needCall = true;

                if (Rtc.GetPeer(users, PeerType.Data) is DataPeer dataPeer)
                {
                    var send = await dataPeer.SendMessage(RtcDataType.PostMessage, new RtcPosts { DeletedPosts = deletedPosts} ).ConfigureAwait(false);
                    if (send)
                    {
                        needCall = false;
                    }
                    else
                    {
                        Rtc.RemoveDataPeer(users);
                    }
                }

                if (needCall)
                {
                    await CallUser(userId, friendId, PeerType.Data).ConfigureAwait(false);
                }
            }
        }

        /// <summary>
        /// On entry post.Id holds the author's account id; FriendId is then set to the author and
        /// Id is overwritten with each recipient before sending, reusing the same object. Example:
        /// author A with followers B and C sends the post with Id B, then with Id C, both with
        /// FriendId A.
        /// </summary>
        internal async void SendPost(SinglePost post)
        {
            var userId = post.Id;
            var friendIds = await FriendsDb.GetFriendsFollowingMe(userId).ConfigureAwait(false);

            post.FriendId = userId;

            foreach (var friendId in friendIds)
            {
                var users = new PeerUsers
                {
                    UserId = userId,
                    FriendId = friendId,
                };

                var needCall = true;

                post.Id = friendId;
                if (Rtc.GetPeer(users, PeerType.Data) is DataPeer dataPeer)
                {
                    var send = await dataPeer.SendMessage(RtcDataType.PostMessage, new RtcPosts { NewPosts = new() { post } }).ConfigureAwait(false);
                    if (send)
                    {
                        needCall = false;
                    }
                    else
                    {
                        Rtc.RemoveDataPeer(users);
                    }
                }

                if (needCall)
                {
                    await CallUser(userId, friendId, PeerType.Data).ConfigureAwait(false);
                }
            }
        }

        /// <summary>
        /// Stores the online flag for the current account locally first. When signaling is down it
        /// only calls Connect, whose start announces the accounts the database lists as online.
        /// Otherwise going offline sends Goodbye and, when it succeeds, drops the account's data
        /// and media peers; going online sends Hello with the stored profile.
        /// </summary>
        internal async void HandleOnlineState(bool isOnline)
        {
            var userId = Globals.User.Id;
            Globals.User.Online = isOnline;
            await AccountsDb.SetOnlineState(userId, isOnline).ConfigureAwait(false);

            if (!SignalingStarted)
            {
                Connect(string.Empty);
            }
            else
            {
                var success = false;
                if (!isOnline)
                {
                    if (await Goodbye(new() { userId })
                        .ConfigureAwait(false))
                    {
                        success = true;
                        Rtc.RemoveUserPeers(userId);
                    }
                }
                else
                {
                    if (await AccountsDb.GetShortProfile(userId).ConfigureAwait(false) is ShortProfile profile)
                    {
                        if (await HelloAsync(profile).ConfigureAwait(false))
                        {
                            success = true;
                            if (Globals.AlwaysConnected)
                            {
                                Globals.Notify.UpdateNotification();
                            }
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Sets disposing before stopping, so the OnClosed that follows the close disposes
        /// Signaling and Rtc and schedules no reconnect.
        /// </summary>
        public void Dispose()
        {
            disposing = true;
            StopAll();
        }

        #region Singleton

        /// <summary>
        /// Lazy&lt;T&gt; defaults to thread-safe creation, so concurrent first accesses still build
        /// a single instance.
        /// </summary>
        private static readonly Lazy<CommClient> instance =
            new(() =>
                new()
            );

        internal static CommClient Instance => instance.Value;
        #endregion
    }

    #endregion
}
