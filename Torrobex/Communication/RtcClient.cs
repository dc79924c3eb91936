/*
 * Manages the WebRTC peer connections of CommClient in three registries: data peers and media
 * peers per account-and-friend pair, and control peers per local account. Incoming signaling
 * relayed by SignalingClient enters HandleMessages, which checks friendship or allowed client,
 * handles Disconnect, creates a missing peer on Connect or Offer and passes the message to that
 * peer's handshake. Outgoing signaling goes back through SendSignalMessage to the hub. A single
 * PeerConnectionFactory and EGL context built in the constructor are shared by all peers and
 * released in Dispose, and ICE servers come from the hub's extended config.
 */
using System;
using System.Collections.Concurrent;
using System.Collections.Generic;
using System.Diagnostics.CodeAnalysis;
using System.Threading;
using System.Threading.Tasks;
using Android.App;
using Torrobex.Concurrent;
using Torrobex.Data;
using Torrobex.Json;
using Torrobex.Logs;
using Torrobex.Security;
using Torrobex.Shared;
using Torrobex.UI;
using Org.Webrtc;
using Buffer = Org.Webrtc.DataChannel.Buffer;
using IceCandidate = Org.Webrtc.IceCandidate;
using PeerConnection = Org.Webrtc.PeerConnection;

namespace Torrobex.Communication
{
    #region RtcMediaClient

    internal partial class CommClient
    {
        internal class RtcClient : IDisposable
        {
            private readonly string TAG = "RtcHandler";

            /// <summary>
            /// Incoming media Connect or Offer messages get no peer once this many media peers
            /// exist.
            /// </summary>
            private readonly int MAXMEDIACONNECTIONS = 2;

            /// <summary>
            /// One lock per registry makes the get-or-add in the Add methods atomic, so two
            /// messages for the same key cannot create two peers; handshakeLock serializes
            /// friendship checks.
            /// </summary>
            private readonly SemaphoreSlim webLock = new(1, 1);
            private readonly SemaphoreSlim dataLock = new(1, 1);
            private readonly SemaphoreSlim mediaLock = new(1, 1);
            private readonly SemaphoreSlim handshakeLock = new(1, 1);

            /// <summary>
            /// Pairs confirmed as friends, cached so later handshakes skip the database; only
            /// additions happen here, so a pair stays cached for the instance's lifetime.
            /// </summary>
            private readonly ConcurrentHashSet<string> knownFriends = new();
            /// <summary>
            /// Pairs already warned about NotInFriendList, so the warning is saved only once per
            /// pair.
            /// </summary>
            private readonly ConcurrentHashSet<string> notInFriendList = new();

            /// <summary>
            /// Data and media peers are keyed by PeerUsers.ToString(); control peers by UserId
            /// alone, allowing one control peer per local account.
            /// </summary>
            private readonly ConcurrentDictionary<string, DataPeer> dataPeers = new();
            private readonly ConcurrentDictionary<string, MediaPeer> mediaPeers = new();
            private readonly ConcurrentDictionary<string, DataPeer> controlPeers = new();

            private readonly CommClient commClient;
            private readonly PeerConnectionFactory factory;
            private readonly MediaConstraints dataConstraints;
            private readonly MediaConstraints mediaConstraints;
            /// <summary>
            /// Replaced by AddIceServers from the hub config and handed to every new peer.
            /// </summary>
            private readonly List<PeerConnection.IceServer> iceServers;

            #region Outgoing calls

            /// <summary>
            /// Answers a rejected sender: control messages get NotAllowedClient aimed at Web, all
            /// others NotInFriendList aimed at App, addressed to users.FriendId from users.UserId.
            /// </summary>
            private async void SendNotAFriendOrNotAllowedClient(PeerUsers users, PeerType type)
            {
                _ = await SendSignalMessage(users.FriendId, users.UserId, type == PeerType.Control ? RtcType.NotAllowedClient : RtcType.NotInFriendList, type, type == PeerType.Control ? TargetTypes.Web : TargetTypes.App, null, false).ConfigureAwait(false);
            }

            /// <summary>
            /// Not awaited by callers; the relay result is discarded.
            /// </summary>
            private async void SendDisconnectToFriend(PeerUsers users, TargetTypes targetType, PeerType callType)
            {
                _ = await SendSignalMessage(users.FriendId, users.UserId, RtcType.Disconnect, callType, targetType, null, false).ConfigureAwait(false);
            }

            #endregion

            /// <summary>
            /// Initializes WebRTC, then creates the shared EGL context and a factory with default
            /// video codecs, the encoder with the Intel VP8 encoder and H.264 high profile enabled.
            /// Exceptions are only logged, so a failure leaves any field not yet assigned unset.
            /// </summary>
            internal RtcClient(CommClient client)
            {
                commClient = client;
                try
                {
                    VideoCallEnabled = StreamHandler.IsVideoSupported(Application.Context);

                    // Caught on its own so the remaining setup still runs when initialization
                    // throws.
                    try
                    {
                        PeerConnectionFactory.Initialize(PeerConnectionFactory.InitializationOptions.InvokeBuilder(Application.Context).CreateInitializationOptions());
                    }
                    catch (Exception e)
                    {
                        if (Globals.DebugConnections) LogHelper.Debug(TAG + " - Constructor1", e.Message);
                    }

                    // Turns off native WebRTC logging to debug output.
                    Logging.EnableLogToDebugOutput(Logging.Severity.LsNone);
                    RootEglBase = EglBase.Create();
                    var options = new PeerConnectionFactory.Options();

                    IVideoDecoderFactory videoDecoderFactory = new DefaultVideoDecoderFactory(RootEglBase.EglBaseContext);
                    IVideoEncoderFactory videoEncoderFactory = new DefaultVideoEncoderFactory(RootEglBase.EglBaseContext, true, true);
                    factory = PeerConnectionFactory.InvokeBuilder().SetOptions(options).SetVideoEncoderFactory(videoEncoderFactory).SetVideoDecoderFactory(videoDecoderFactory).CreatePeerConnectionFactory();

                    iceServers = new();
                    dataConstraints = new();
                    // Both constraint sets request DTLS-SRTP key agreement; both OfferToReceive
                    // values for media follow VideoCallEnabled, written as lowercase true or
                    // false.
                    dataConstraints.Optional.Add(new("DtlsSrtpKeyAgreement", "true"));
                    mediaConstraints = new();
                    mediaConstraints.Optional.Add(new("DtlsSrtpKeyAgreement", "true"));
                    mediaConstraints.Mandatory.Add(new("OfferToReceiveAudio", VideoCallEnabled.ToString().ToLower()));
                    mediaConstraints.Mandatory.Add(new("OfferToReceiveVideo", VideoCallEnabled.ToString().ToLower()));
                }
                catch (Exception e)
                {
                    if (Globals.DebugConnections) LogHelper.Debug(TAG + " - Constructor2", e.Message);
                }
            }

            /// <summary>
            /// Counts data and media peers only; control peers do not make this true.
            /// </summary>
            internal bool HasConnections => dataPeers.Count > 0 || mediaPeers.Count > 0;

            internal bool IsInCall => mediaPeers.Count > 0;

            internal IEglBase RootEglBase { get; }

            internal bool VideoCallEnabled { get; }

            /// <summary>
            /// Replaces the whole list with the hub-provided servers; an empty set leaves no ICE
            /// servers for new peers.
            /// </summary>
            internal void AddIceServers(HashSet<IceServerConfig> ices)
            {
                iceServers.Clear();
                foreach (var ice in ices)
                {
                    var server = PeerConnection.IceServer.InvokeBuilder(ice.Url).SetUsername(ice.Username).SetPassword(ice.Password).CreateIceServer();

                    iceServers.Add(server);
                }
            }

            #region AddPeers

            #region Internal

            /// <summary>
            /// Control peers are looked up by UserId, the others by the pair key; any other peer
            /// type counts as absent.
            /// </summary>
            private bool PeerExists(PeerUsers users, PeerType peerType)
            {
                return peerType switch
                {
                    PeerType.Data => dataPeers.ContainsKey(users.ToString()),
                    PeerType.Media => mediaPeers.ContainsKey(users.ToString()),
                    PeerType.Control => controlPeers.ContainsKey(users.UserId),
                    _ => false,
                };
            }

            /// <summary>
            /// Returns the existing control peer for the account or creates one; canReconnect is
            /// true only for a fresh Offer that is not a local reconnect. Returns null if creation
            /// throws.
            /// </summary>
            private async Task<DataPeer> AddControlPeer(PeerUsers users, bool canReconnect)
            {
                DataPeer result = null;
                await webLock.WaitAsync().ConfigureAwait(false);

                try
                {
                    if (controlPeers.ContainsKey(users.UserId))
                    {
                        result = controlPeers[users.UserId];
                    }
                    else
                    {
                        result = new(users, factory, iceServers, canReconnect, true, true);
                        _ = controlPeers.TryAdd(users.UserId, result);
                    }
                }
                catch (Exception e)
                {
                    if (Globals.DebugConnections) LogHelper.Debug(TAG + " - AddControlPeer", e.Message);
                }
                finally
                {
                    webLock.Release();
                }

                return result;
            }

            /// <summary>
            /// Same get-or-add as AddControlPeer for the pair key, with web marking a peer whose
            /// caller came from a web source.
            /// </summary>
            private async Task<DataPeer> AddDataPeer(PeerUsers users, bool web, bool canReconnect)
            {
                DataPeer result = null;
                await dataLock.WaitAsync().ConfigureAwait(false);

                try
                {
                    var id = users.ToString();
                    if (dataPeers.ContainsKey(id))
                    {
                        result = dataPeers[id];
                    }
                    else
                    {
                        result = new(users, factory, iceServers, canReconnect, false, web);
                        _ = dataPeers.TryAdd(id, result);
                    }
                }
                catch (Exception e)
                {
                    if (Globals.DebugConnections) LogHelper.Debug(TAG + " - AddDataPeer", e.Message);
                }
                finally
                {
                    dataLock.Release();
                }

                return result;
            }

            /// <summary>
            /// Get-or-add for media peers; the limit of MAXMEDIACONNECTIONS is checked by the
            /// caller, not here.
            /// </summary>
            private async Task<MediaPeer> AddMediaPeer(PeerUsers users, bool web)
            {
                MediaPeer result = null;

                await mediaLock.WaitAsync().ConfigureAwait(false);
                try
                {
                    var id = users.ToString();
                    if (mediaPeers.ContainsKey(id))
                    {
                        result = mediaPeers[id];
                    }
                    else
                    {
                        result = new(users, factory, iceServers, web);
                        _ = mediaPeers.TryAdd(id, result);
                    }
                }
                catch (Exception e)
                {
                    if (Globals.DebugConnections) LogHelper.Debug(TAG + " - AddMediaPeer", e.Message);
                }
                finally
                {
                    mediaLock.Release();
                }

                return result;
            }
            #endregion

            #endregion

            #region Remove peers

            #region Internal
            /// <summary>
            /// Removes and disposes without telling the remote side.
            /// </summary>
            private void RemoveControlPeer(string userId)
            {
                _ = controlPeers.TryRemove(userId, out var peer);
                peer?.Dispose();
            }

            /// <summary>
            /// Returns whether the removed peer was a web peer, or null when none existed; the
            /// public overload uses this to aim a reconnect at Web or App.
            /// </summary>
            private bool? RemoveDataPeer(string id)
            {
                bool? result = null;

                _ = dataPeers.TryRemove(id, out var peer);
                if (peer != null)
                {
                    result = peer.Web;
                    peer.Dispose();
                }

                return result;
            }

            private void RemoveMediaPeer(string id)
            {
                _ = mediaPeers.TryRemove(id, out var peer);

                peer?.Dispose();
            }

            /// <summary>
            /// First signals Disconnect to each peer's friend, then removes and disposes every
            /// peer. A peer removed concurrently makes peers[key] throw, which is caught and logged
            /// so the remaining friends are still notified.
            /// </summary>
            private void RemoveAllDataPeers(ConcurrentDictionary<string, DataPeer> peers, PeerType peerType)
            {
                foreach (var key in peers.Keys)
                {
                    try
                    {
                        SendDisconnectToFriend(peers[key].Users, peers[key].Web ? TargetTypes.Web : TargetTypes.App, peerType);
                    }
                    catch (Exception e)
                    {
                        LogHelper.Debug(TAG + " - RemoveAllDataPeers", e.Message);
                    }
                }

                var toRemove = new HashSet<string>();
                foreach (var key in peers.Keys)
                {
                    toRemove.Add(key);
                }

                foreach (var key in toRemove)
                {
                    if (peerType == PeerType.Control) RemoveControlPeer(key);
                    else _ = RemoveDataPeer(key);
                }
            }

            #endregion

            internal void RemoveControlPeer(PeerUsers users)
            {
                RemoveControlPeer(users.UserId);
            }

            /// <summary>
            /// Removes without signaling Disconnect. With reconnect it feeds a local Connect into
            /// HandleMessages marked as reconnect, aimed at the removed peer's side (Web or App,
            /// Automatic when none existed), so a fresh peer with canReconnect false is created and
            /// starts its handshake.
            /// </summary>
            internal void RemoveDataPeer(PeerUsers users, bool reconnect = false)
            {
                var web = RemoveDataPeer(users.ToString());

                var targetSourceType = TargetTypes.Automatic;
                if (web.HasValue)
                {
                    targetSourceType = web.Value ? TargetTypes.Web : TargetTypes.App;
                }

                if (reconnect)
                {
                    if (Globals.DebugConnections) LogHelper.Debug(TAG, $"Reconnect {users}");

                    HandleMessages(new()
                    {
                        Peer = PeerType.Data,
                        Type = RtcType.Connect,
                        UserId = users.UserId,
                        TargetType = targetSourceType,
                        FriendId = users.FriendId,
                        SourceType = SourceTypes.App,
                    }, true);
                }
            }

            internal void RemoveMediaPeer(PeerUsers users)
            {
                RemoveMediaPeer(users.ToString());
            }

            /// <summary>
            /// Collects the keys first, then removes every data peer whose local account matches,
            /// without signaling Disconnect.
            /// </summary>
            internal void RemoveUserDataPeers(string userId)
            {
                var peersToRemove = new HashSet<string>();
                foreach (var key in dataPeers.Keys)
                {
                    if (dataPeers[key].Users.UserId == userId)
                    {
                        peersToRemove.Add(key);
                    }
                }

                foreach (var key in peersToRemove)
                {
                    RemoveDataPeer(key);
                }
            }
            /// <summary>
            /// Same as RemoveUserDataPeers for media peers.
            /// </summary>
            internal void RemoveUserMediaPeers(string userId)
            {
                var peersToRemove = new HashSet<string>();
                foreach (var key in mediaPeers.Keys)
                {
                    if (mediaPeers[key].Users.UserId == userId)
                    {
                        peersToRemove.Add(key);
                    }
                }

                foreach (var key in peersToRemove)
                {
                    RemoveMediaPeer(key);
                }
            }

            internal void RemoveAllControlPeers()
            {
                RemoveAllDataPeers(controlPeers, PeerType.Control);
            }

            internal void RemoveAllDataPeers()
            {
                RemoveAllDataPeers(dataPeers, PeerType.Data);
            }

            /// <summary>
            /// Like RemoveAllDataPeers for media peers, but an exception while signaling a
            /// Disconnect is not caught here.
            /// </summary>
            internal void RemoveAllMediaPeers()
            {
                foreach (var key in mediaPeers.Keys)
                {
                    SendDisconnectToFriend(mediaPeers[key].Users, mediaPeers[key].Web ? TargetTypes.Web : TargetTypes.App, PeerType.Media);
                }

                var toRemove = new HashSet<string>();
                foreach (var key in mediaPeers.Keys)
                {
                    toRemove.Add(key);
                }

                foreach (var key in toRemove)
                {
                    RemoveMediaPeer(key);
                }
            }

            /// <summary>
            /// Drops data and media peers of one account; its control peer is kept.
            /// </summary>
            internal void RemoveUserPeers(string userId)
            {
                RemoveUserDataPeers(userId);
                RemoveUserMediaPeers(userId);
            }
            #endregion

            #region Peer functions

            /// <summary>
            /// The existence check and the indexer are two steps; a peer removed in between makes
            /// the indexer throw, which is caught and yields null.
            /// </summary>
            internal PeerBase GetPeer(PeerUsers users, PeerType peerType)
            {
                PeerBase result = null;

                try
                {
                    if (PeerExists(users, peerType))
                    {
                        result = peerType switch
                        {
                            PeerType.Data => dataPeers[users.ToString()],
                            PeerType.Media => mediaPeers[users.ToString()],
                            PeerType.Control => controlPeers[users.UserId],
                            _ => null,
                        };
                    }
                }
                catch (Exception e)
                {
                    result = null;
                    if (Globals.DebugConnections) LogHelper.Debug(TAG + " - GetPeer", e.Message);
                }

                return result;
            }

            /// <summary>
            /// Entry point for relayed signaling and for local reconnects. AuthDesktop saves the
            /// anonymous client, NotInFriendList warns once per pair, and any other message from a
            /// sender that is not a friend or allowed client gets a rejection reply. For accepted
            /// senders Disconnect removes the peer, Connect or Offer creates a missing peer, and
            /// the message goes to the peer's handshake; other types for a missing peer are
            /// dropped.
            /// </summary>
            internal async void HandleMessages(RtcMessage message, bool isReconnect)
            {
                var mailOrPhone = string.Empty;
                // For these control messages FriendId carries the client's mail or phone; it is
                // moved aside and replaced by UserId, so for UserId u1 and FriendId x the pair
                // becomes u1 and u1 and x is checked against allowed clients.
                if (message.Peer == PeerType.Control && message.Type != RtcType.AuthDesktop)
                {
                    mailOrPhone = message.FriendId;
                    message.FriendId = message.UserId;
                }

                var users = new PeerUsers
                {
                    UserId = message.UserId,
                    FriendId = message.FriendId,
                };

                if (Globals.DebugConnections) LogHelper.Debug(TAG, $"HandleMessages - Type: {message.Type}, Peer: {message.Peer}. {users}");

                if (message.Peer == PeerType.Control && message.Type == RtcType.AuthDesktop)
                {
                    var userInfos = JsonHelper.ConvertToObject<Validation>(message.Payload);
                    if (userInfos != null)
                    {
                        await ClientsDb.Instance.SaveAnonymousClient(userInfos);
                    }
                }
                else if (message.Type == RtcType.NotInFriendList)
                {
                    if (!notInFriendList.Contains(users.ToString()))
                    {
                        _ = notInFriendList.TryAdd(users.ToString());
                        if (await FriendsDb.SaveWarningAsInfoMessage(users, WarningType.NotInFriendList).ConfigureAwait(false))
                        {
                            FormOrNoteHelper.OnWarning(users, WarningType.NotInFriendList);
                        }
                    }
                }
                else
                {
                    try
                    {
                        if (!await IsFriendOrAllowedClient(users, message.Peer, mailOrPhone).ConfigureAwait(false))
                        {
                            SendNotAFriendOrNotAllowedClient(users, message.Peer);
                        }
                        else
                        {
                            if (message.Type == RtcType.Disconnect)
                            {
                                switch (message.Peer)
                                {
                                    case PeerType.Data:
                                        RemoveDataPeer(users);
                                        break;
                                    case PeerType.Media:
                                        RemoveMediaPeer(users);
                                        break;
                                    case PeerType.Control:
                                        RemoveControlPeer(users.UserId);
                                        break;
                                }
                            }
                            else
                            {
                                PeerBase peer = GetPeer(users, message.Peer);
                                if (peer == null && (message.Type == RtcType.Connect || message.Type == RtcType.Offer))
                                {
                                    switch (message.Peer)
                                    {
                                        case PeerType.Data:
                                            // A web source marks the peer as web; only a fresh
                                            // Offer that is not a local reconnect may later
                                            // reconnect.
                                            peer = await AddDataPeer(users, message.SourceType == SourceTypes.Web, message.Type == RtcType.Offer && !isReconnect);
                                            break;
                                        case PeerType.Media:
                                            // With two media peers open, a third Connect or Offer
                                            // leaves peer null and the message is dropped without
                                            // a reply.
                                            if (mediaPeers.Count >= MAXMEDIACONNECTIONS) break;
                                            peer = await AddMediaPeer(users, message.SourceType == SourceTypes.Web);
                                            break;
                                        case PeerType.Control:
                                            peer = await AddControlPeer(users, message.Type == RtcType.Offer && !isReconnect);
                                            break;
                                    }
                                }

                                if (Globals.DebugConnections) LogHelper.Debug(TAG, $"HandleMessages - Peer: {peer != null}, type: {message.Peer}. {users}");
                                peer?.HandleHandshake(message);
                            }
                        }
                    }
                    catch (Exception e)
                    {
                        if (Globals.DebugConnections) LogHelper.Debug(TAG + " - HandleMessages", e.Message);
                    }
                }
            }

            /// <summary>
            /// Addressed to "to" with "from" as FriendId and SourceType always App, relayed through
            /// the hub; true only on TransferResult.Success.
            /// </summary>
            internal async Task<bool> SendSignalMessage(string to, string from, RtcType sendType, PeerType connectType, TargetTypes targetType, object payload, bool voIP)
            {
                var message = new RtcMessage
                {
                    UserId = to,
                    FriendId = from,
                    Type = sendType,
                    Payload = payload,
                    Peer = connectType,
                    TargetType = targetType,
                    SourceType = SourceTypes.App,
                };

                var result = await commClient.Signaling.TransferMessage(message, voIP).ConfigureAwait(false);

                return result;
            }

            /// <summary>
            /// Data and control peers share the data constraints; every other type gets the media
            /// constraints.
            /// </summary>
            internal MediaConstraints GetConstraints(PeerType peerType)
            {
                return peerType == PeerType.Data || peerType == PeerType.Control ? dataConstraints : mediaConstraints;
            }

            /// <summary>
            /// Control peers are checked against allowed clients by mail or phone; other peers by
            /// friendship, cached in knownFriends once confirmed. Negative results are not cached,
            /// so a newly added friend is accepted on the next message. An exception yields false.
            /// </summary>
            private async Task<bool> IsFriendOrAllowedClient(PeerUsers users, PeerType peerType, string mailOrPhone)
            {
                var result = false;
                await handshakeLock.WaitAsync().ConfigureAwait(false);
                try
                {
                    if (peerType == PeerType.Control)
                    {
                        result = await ClientsDb.Instance.IsAllowedClient(mailOrPhone);
                    }
                    else
                    {
                        bool isFriend = knownFriends.Contains(users.ToString());
                        if (!isFriend)
                        {
                            isFriend = await FriendsDb.IsFriend(users.UserId, users.FriendId, true).ConfigureAwait(false);
                        }
                        result = isFriend;
                        if (result)
                        {
                            _ = knownFriends.TryAdd(users.ToString());
                        }
                    }
                }
                catch (Exception e)
                {
                    if (Globals.DebugConnections) LogHelper.Debug(TAG + " - IsFriendOrAllowedClient", e.Message);
                }
                finally
                {
                    handshakeLock.Release();
                }

                return result;
            }

            #endregion

            /// <summary>
            /// Audio is always added; video only when requested and supported by the device, with
            /// the local renderer attached to the video track and switched to Local mode. The
            /// returned LocalMedias holds the stream, sources, tracks and texture helper created
            /// here.
            /// </summary>
            internal LocalMedias CreateStreams(bool enableVideo, VideoRenderer localRenderer)
            {
                LocalMedias result = new()
                {
                    Stream = factory.CreateLocalMediaStream("ARDAMS"),
                };

                if (enableVideo && VideoCallEnabled)
                {
                    result.VideoSource = factory.CreateVideoSource(false);
                    result.VideoTrack = factory.CreateVideoTrack("ARDAMSv0", result.VideoSource);
                    result.TextureHelper = SurfaceTextureHelper.Create("CaptureThread", RootEglBase.EglBaseContext);
                    result.VideoTrack.AddSink(localRenderer);
                    localRenderer.Mode = VideoMode.Local;
                    result.Stream.AddTrack(result.VideoTrack);
                }

                result.AudioSource = factory.CreateAudioSource(new());
                result.AudioTrack = factory.CreateAudioTrack("ARDAMSa0", result.AudioSource);
                result.Stream.AddTrack(result.AudioTrack);

                return result;
            }

            /// <summary>
            /// Disposes every peer without signaling Disconnect, then the shared factory and EGL
            /// context; OnClosed calls it only while the outer client is being disposed, after the
            /// connection has closed.
            /// </summary>
            public void Dispose()
            {
                foreach (var dataPeer in dataPeers.Values)
                {
                    dataPeer.Dispose();
                }

                dataPeers.Clear();

                foreach (var controlPeer in controlPeers.Values)
                {
                    controlPeer.Dispose();
                }
                controlPeers.Clear();

                foreach (var mediaPeer in mediaPeers.Values)
                {
                    mediaPeer.Dispose();
                }
                mediaPeers.Clear();

                factory?.Dispose();
                RootEglBase.Release();
                RootEglBase.Dispose();
            }
        }
    }
    #endregion
}
