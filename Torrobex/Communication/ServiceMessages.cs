using System.Reflection;

namespace Torrobex.Communication
{
    /// <summary>
    /// Values travel as numbers between app, server and peers, so existing numbers must never
    /// change or be reused. Add new members at the end with new numbers.
    /// </summary>
    [ObfuscationAttribute(Exclude = false)]
    public enum MessageType
    {
        [ObfuscationAttribute(Exclude = true)]
        Text = 1,

        [ObfuscationAttribute(Exclude = true)]
        Picture = 2,

        /// <summary>
        /// Calls are stored as message kinds too, beside text and media.
        /// </summary>
        [ObfuscationAttribute(Exclude = true)]
        AudioCall = 3,

        [ObfuscationAttribute(Exclude = true)]
        VideoCall = 4,

        [ObfuscationAttribute(Exclude = true)]
        Location = 5,

        [ObfuscationAttribute(Exclude = true)]
        Audio = 6,

        [ObfuscationAttribute(Exclude = true)]
        Video = 7,

        [ObfuscationAttribute(Exclude = true)]
        Announcement = 8,

        [ObfuscationAttribute(Exclude = true)]
        Info = 9,

        [ObfuscationAttribute(Exclude = true)]
        Ad = 10,

        [ObfuscationAttribute(Exclude = true)]
        File = 11,

        [ObfuscationAttribute(Exclude = true)]
        Download = 12
    }

    /// <summary>
    /// Starts at 1, so a default zero value is not a valid peer type.
    /// </summary>
    [ObfuscationAttribute(Exclude = false)]
    public enum PeerType
    {
        [ObfuscationAttribute(Exclude = true)]
        Media = 1,

        [ObfuscationAttribute(Exclude = true)]
        Data = 2,

        [ObfuscationAttribute(Exclude = true)]
        Control = 3
    }

    /// <summary>
    /// None is zero, so an unset relationship reads as no relationship.
    /// </summary>
    internal enum RelationshipType
    {
        [ObfuscationAttribute(Exclude = true)]
        None = 0,

        [ObfuscationAttribute(Exclude = true)]
        Invited = 1,

        [ObfuscationAttribute(Exclude = true)]
        Friends = 2
    }

    /// <summary>
    /// Request numbers are not paired with response numbers. Ping is 11 here, but ReturnPing is 15.
    /// </summary>
    internal enum RequestType
    {
        [ObfuscationAttribute(Exclude = true)]
        Hello = 0,

        [ObfuscationAttribute(Exclude = true)]
        GetConfig = 1,

        [ObfuscationAttribute(Exclude = true)]
        Goodbye = 2,

        [ObfuscationAttribute(Exclude = true)]
        GetInviteLinkID = 3,

        [ObfuscationAttribute(Exclude = true)]
        RemoveInvites = 4,

        [ObfuscationAttribute(Exclude = true)]
        SaveInvite = 5,

        [ObfuscationAttribute(Exclude = true)]
        ReturnPublicProfile = 6,

        [ObfuscationAttribute(Exclude = true)]
        ReturnOwnProfile = 7,

        [ObfuscationAttribute(Exclude = true)]
        TransferMessage = 8,

        [ObfuscationAttribute(Exclude = true)]
        ChatMessage = 9,

        [ObfuscationAttribute(Exclude = true)]
        SearchUser = 10,

        [ObfuscationAttribute(Exclude = true)]
        Ping = 11,

        [ObfuscationAttribute(Exclude = true)]
        ReturnLocation = 12,

        [ObfuscationAttribute(Exclude = true)]
        ReturnNextPosts = 13,

        [ObfuscationAttribute(Exclude = true)]
        ReturnAck = 14,

        [ObfuscationAttribute(Exclude = true)]
        GenerateVerificationCode = 15,

        [ObfuscationAttribute(Exclude = true)]
        VerifyCode = 16,

        [ObfuscationAttribute(Exclude = true)]
        Invite = 17,

        [ObfuscationAttribute(Exclude = true)]
        GetInviteLinkIDAndText = 18,

        [ObfuscationAttribute(Exclude = true)]
        WakeMe = 19,

        [ObfuscationAttribute(Exclude = true)]
        GetExtendedConfig = 20,

        [ObfuscationAttribute(Exclude = true)]
        SendFeedback = 21,

        [ObfuscationAttribute(Exclude = true)]
        ConnectDesktop = 22,

        // The requests above under the names their callers use.
        GetInvite = 17,
        GetInviteLinkAndText = 18,
        InvokeRemoveInvites = 4,
        SignalOffline = 19
    }

    /// <summary>
    /// Return members answer a client request, while Invoke members are pushed without one. Match
    /// them by name, not by number.
    /// </summary>
    internal enum ResponseType
    {
        [ObfuscationAttribute(Exclude = true)]
        ReturnHello = 0,

        [ObfuscationAttribute(Exclude = true)]
        ReturnGetConfig = 1,

        [ObfuscationAttribute(Exclude = true)]
        ReturnGetInviteLinkID = 2,

        [ObfuscationAttribute(Exclude = true)]
        ReturnSaveInvite = 3,

        [ObfuscationAttribute(Exclude = true)]
        ReturnTransferMessage = 4,

        [ObfuscationAttribute(Exclude = true)]
        ReturnSendWebMessage = 5,

        [ObfuscationAttribute(Exclude = true)]
        ReturnSearchUser = 6,

        [ObfuscationAttribute(Exclude = true)]
        InvokeAddInvites = 7,

        [ObfuscationAttribute(Exclude = true)]
        InvokeRtcMessage = 8,

        [ObfuscationAttribute(Exclude = true)]
        InvokeRemoveInvites = 9,

        [ObfuscationAttribute(Exclude = true)]
        InvokeGetPublicProfile = 10,

        [ObfuscationAttribute(Exclude = true)]
        InvokeGetOwnProfile = 11,

        [ObfuscationAttribute(Exclude = true)]
        InvokeWebFriendConnected = 12,

        [ObfuscationAttribute(Exclude = true)]
        InvokeWebFriendDisconnected = 13,

        [ObfuscationAttribute(Exclude = true)]
        InvokeWebChatMessage = 14,

        [ObfuscationAttribute(Exclude = true)]
        ReturnPing = 15,

        [ObfuscationAttribute(Exclude = true)]
        InvokeFollowingFriend = 16,

        [ObfuscationAttribute(Exclude = true)]
        InvokeSaveOwnProfile = 17,

        [ObfuscationAttribute(Exclude = true)]
        InvokeGetLocation = 18,

        [ObfuscationAttribute(Exclude = true)]
        InvokeSavePost = 19,

        [ObfuscationAttribute(Exclude = true)]
        InvokeDeletePost = 20,

        [ObfuscationAttribute(Exclude = true)]
        InvokeNextPosts = 21,

        [ObfuscationAttribute(Exclude = true)]
        ReturnGenerateVerificationCode = 22,

        [ObfuscationAttribute(Exclude = true)]
        ReturnVerifyCode = 23,

        [ObfuscationAttribute(Exclude = true)]
        ReturnInvite = 24,

        [ObfuscationAttribute(Exclude = true)]
        ReturnGetInviteLinkAndText = 25,

        [ObfuscationAttribute(Exclude = true)]
        ReturnGetExtendedConfig = 26,

        [ObfuscationAttribute(Exclude = true)]
        ReturnFeedback = 27,

        [ObfuscationAttribute(Exclude = true)]
        ReturnConnectDesktop = 28
    }

    /// <summary>
    /// Starts at 1; a zero value received here matches no member.
    /// </summary>
    [ObfuscationAttribute(Exclude = false)]
    public enum RtcDataType
    {
        [ObfuscationAttribute(Exclude = true)]
        Hello = 1,

        [ObfuscationAttribute(Exclude = true)]
        Synchronize = 2,

        [ObfuscationAttribute(Exclude = true)]
        ChatRead = 3,

        [ObfuscationAttribute(Exclude = true)]
        ChatMessage = 4,

        [ObfuscationAttribute(Exclude = true)]
        AudioCall = 5,

        [ObfuscationAttribute(Exclude = true)]
        VideoCall = 6,

        [ObfuscationAttribute(Exclude = true)]
        CancelCall = 7,

        [ObfuscationAttribute(Exclude = true)]
        StopCall = 8,

        [ObfuscationAttribute(Exclude = true)]
        InCall = 9,

        [ObfuscationAttribute(Exclude = true)]
        RejectCall = 10,

        [ObfuscationAttribute(Exclude = true)]
        VideoOn = 11,

        [ObfuscationAttribute(Exclude = true)]
        VideoOff = 12,

        [ObfuscationAttribute(Exclude = true)]
        Reconnect = 13,

        [ObfuscationAttribute(Exclude = true)]
        StartWriting = 14,

        [ObfuscationAttribute(Exclude = true)]
        StopWriting = 15,

        /// <summary>
        /// Chunk and HandleChunks are separate kinds, 16 and 24, so they must not be merged when
        /// renumbering is tempting.
        /// </summary>
        [ObfuscationAttribute(Exclude = true)]
        Chunk = 16,

        [ObfuscationAttribute(Exclude = true)]
        ChatReceived = 17,

        [ObfuscationAttribute(Exclude = true)]
        GetMessage = 18,

        [ObfuscationAttribute(Exclude = true)]
        NotExisting = 19,

        [ObfuscationAttribute(Exclude = true)]
        NoLongerInGroup = 20,

        [ObfuscationAttribute(Exclude = true)]
        GetLocation = 21,

        [ObfuscationAttribute(Exclude = true)]
        Location = 22,

        [ObfuscationAttribute(Exclude = true)]
        PostMessage = 23,

        [ObfuscationAttribute(Exclude = true)]
        HandleChunks = 24,

        [ObfuscationAttribute(Exclude = true)]
        OwnProfile = 25,

        [ObfuscationAttribute(Exclude = true)]
        GetOwnProfile = 26,

        [ObfuscationAttribute(Exclude = true)]
        MessageExists = 27,

        [ObfuscationAttribute(Exclude = true)]
        ProfileRequest = 28,

        [ObfuscationAttribute(Exclude = true)]
        ChangedProfile = 29,

        /// <summary>
        /// The NotSupported kinds reply to a call offer the peer cannot take.
        /// </summary>
        [ObfuscationAttribute(Exclude = true)]
        AudioCallNotSupported = 30,

        [ObfuscationAttribute(Exclude = true)]
        VideoCallNotSupported = 31,

        [ObfuscationAttribute(Exclude = true)]
        OwnMessages = 32
    }

    /// <summary>
    /// NotInFriendList is 7 here but 0 in WarningType, so converting between them must go by name.
    /// </summary>
    [ObfuscationAttribute(Exclude = false)]
    public enum RtcType
    {
        [ObfuscationAttribute(Exclude = true)]
        Connect = 1,

        [ObfuscationAttribute(Exclude = true)]
        Offer = 2,

        [ObfuscationAttribute(Exclude = true)]
        Answer = 3,

        [ObfuscationAttribute(Exclude = true)]
        AddCandidate = 4,

        [ObfuscationAttribute(Exclude = true)]
        Disconnect = 5,

        [ObfuscationAttribute(Exclude = true)]
        RemoveCandidates = 6,

        [ObfuscationAttribute(Exclude = true)]
        NotInFriendList = 7,

        [ObfuscationAttribute(Exclude = true)]
        NotAllowedClient = 8,

        [ObfuscationAttribute(Exclude = true)]
        AuthDesktop = 9
    }

    /// <summary>
    /// App is zero, so an unset source reads as the app.
    /// </summary>
    [ObfuscationAttribute(Exclude = false)]
    public enum SourceTypes
    {
        [ObfuscationAttribute(Exclude = true)]
        App = 0,

        [ObfuscationAttribute(Exclude = true)]
        Web = 1
    }

    /// <summary>
    /// Automatic leaves the choice between app and web to the sender.
    /// </summary>
    [ObfuscationAttribute(Exclude = false)]
    public enum TargetTypes
    {
        [ObfuscationAttribute(Exclude = true)]
        App = 0,

        [ObfuscationAttribute(Exclude = true)]
        Web = 1,

        [ObfuscationAttribute(Exclude = true)]
        Automatic = 2
    }

    /// <summary>
    /// Failed is zero, so a default or missing result reads as failure rather than success.
    /// </summary>
    [ObfuscationAttribute(Exclude = false)]
    public enum TransferResult
    {
        [ObfuscationAttribute(Exclude = true)]
        Failed = 0,

        [ObfuscationAttribute(Exclude = true)]
        Success = 1,

        [ObfuscationAttribute(Exclude = true)]
        UserNotExists = 2,

        [ObfuscationAttribute(Exclude = true)]
        DesktopActive = 3
    }

    /// <summary>
    /// No fixed meaning beyond the process; None is the default state.
    /// </summary>
    internal enum VideoMode
    {
        None = 0,

        Share = 1,

        Local = 2,

        Remote = 3
    }

    /// <summary>
    /// None is zero, so an empty wake-up carries no reason.
    /// </summary>
    [ObfuscationAttribute(Exclude = false)]
    public enum WakeUpType
    {
        [ObfuscationAttribute(Exclude = true)]
        None = 0,

        [ObfuscationAttribute(Exclude = true)]
        Signaling = 1,

        [ObfuscationAttribute(Exclude = true)]
        Friend = 2,

        [ObfuscationAttribute(Exclude = true)]
        Test = 3,

        [ObfuscationAttribute(Exclude = true)]
        Code = 4,

        [ObfuscationAttribute(Exclude = true)]
        Call = 5,

        [ObfuscationAttribute(Exclude = true)]
        WakeMe = 6
    }

    /// <summary>
    /// These values have no explicit exclusion marks per member, unlike the other enums here.
    /// </summary>
    [ObfuscationAttribute(Exclude = false)]
    public enum WarningType
    {
        NotInFriendList = 0,

        NotAllowedClient = 1,

        NoLongerActive = 2,

        UserOffline = 3
    }

    /// <summary>
    /// None is zero, so a message without an image type reads as having no image.
    /// </summary>
    [ObfuscationAttribute(Exclude = false)]
    public enum WebImageType
    {
        [ObfuscationAttribute(Exclude = true)]
        None = 0,

        [ObfuscationAttribute(Exclude = true)]
        Gif = 1,

        [ObfuscationAttribute(Exclude = true)]
        Picture = 2
    }
}
