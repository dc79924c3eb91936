using System.Collections.Generic;
using System.Reflection;

using Torrobex.Communication;

namespace Torrobex.Shared
{
    /// <summary>
    /// Service-wide notification surface. Most calls take the account user id first and the friend
    /// id second, so both are needed to target one chat's notification.
    /// </summary>
    internal interface INotificationListner
    {
        int UpDownCount { get; }

        void UpdateNotification();

        void StartForegroundSync();

        void StartLocationService();

        void RemoveUpDownProgressNotification(string userId, string friendId, string progressId);

        /// <summary>
        /// progressId ties progress updates to one transfer; pass the same id to
        /// RemoveUpDownProgressNotification.
        /// </summary>
        void OnUpDownProgress(string userId, string friendId, MessageType type, string progressId, bool download);

        void OnInvites(System.Collections.Generic.HashSet<string> invites);

        void OnReceiveCode(string code, string client);

        void OnNewPost(string userId, string friendId);

        void OnReaded(string userId, string friendId, string groupId);

        void OnAlwaysConnectedUsers(IEnumerable<string> acceptedUsers);

        void OnWarning(string userId, string friendId, WarningType type);

        void OnCalling(string userId, string friendId, bool videoEnabled);

        void OnNewMessage(string userId, string friendId, string groupId);

        void ShowCallNotification(string userId, string friendId, bool videoEnabled);

        void OnCallReceived(string userId, string friendId, long ticks, bool videoEnabled);

        void UpdateBadge();

        void RemoveInvitesNotification(string userId);

        void RemoveCallNotification(string userId, string friendId);

        void RemovePostNotification(string userId, string friendId);

        void RemoveCallingNotification(string userId, string friendId);

        void RemoveWarningNotification(string userId, string friendId);

        /// <summary>
        /// singleNotification defaults to false, so by default removal is not limited to the given
        /// id alone.
        /// </summary>
        void RemoveNotification(int notificationId, bool singleNotification = false);

        void RemoveReadedNotification(string userId, string friendId, string groupId);

        void RemoveMessageNotification(string userId, string friendId, string groupId);

        /// <summary>
        /// isGroup decides whether friendId names a person or a group.
        /// </summary>
        void RemoveAllNotifications(string userId, string friendId, bool isGroup, PeerHelper handler);
    }

    /// <summary>
    /// Starts at 1, so zero is no valid notification type. Values are numbers that must stay
    /// stable.
    /// </summary>
    [ObfuscationAttribute(Exclude = false)]
    enum NotificationType
    {
        [ObfuscationAttribute(Exclude = true)]
        INVITE = 1,

        [ObfuscationAttribute(Exclude = true)]
        MESSAGE = 2,

        [ObfuscationAttribute(Exclude = true)]
        CALL = 3,

        [ObfuscationAttribute(Exclude = true)]
        READED = 4,

        [ObfuscationAttribute(Exclude = true)]
        PROGRESS = 5,

        [ObfuscationAttribute(Exclude = true)]
        POSTS = 6,

        [ObfuscationAttribute(Exclude = true)]
        WARNING = 7,

        [ObfuscationAttribute(Exclude = true)]
        CALLING = 8

    }
}
