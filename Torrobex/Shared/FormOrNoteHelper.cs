/*
 * Routes incoming events to wherever the user can see them. When the matching chat, profile or
 * conversation is open, the event goes to that screen through ChatHelper, PostHelper or
 * CommHelper. Otherwise the main list is refreshed through MainHelper and, where asked, a system
 * notification is raised through Globals.Notify. For an open chat, Globals.AppVisible decides
 * between the two kinds of alert: while the app is visible the chat itself may play a sound, and
 * while it is hidden a system notification is shown instead.
 */
using System.Collections.Generic;
using Torrobex.Communication;
using Torrobex.Logs;

namespace Torrobex.Shared
{
    internal static class FormOrNoteHelper
    {
        internal static void OnInvites(HashSet<string> invites, bool newFinishedFriends)
        {
            // An empty set skips the notification, but MainHelper is told in every case so it can
            // still react to newFinishedFriends.
            if (invites.Count > 0)
            {
                Globals.Notify.OnInvites(invites);
            }
            MainHelper.OnInvites(invites, newFinishedFriends);
        }

        internal static void OnPostsChanged(PeerUsers users, bool showNotification = true)
        {
            bool isVisible = PostHelper.IsProfileVisible(users, false);
            if (isVisible)
            {
                PostHelper.OnPostsChanged(users);
            }
            else
            {
                MainHelper.OnPostsChanged(users.UserId);
                if (showNotification)
                {
                    Globals.Notify.OnNewPost(users.UserId, users.FriendId);
                }
            }
        }

        internal static void OnNewMessage(PeerUsers users, string? groupId, bool showNotification = true)
        {
            bool isVisible = ChatHelper.IsChatVisible(users, groupId, false);
            if (isVisible)
            {
                // The open chat plays its sound only when the app is in front and showNotification
                // is set; a hidden app gets the system notification below instead.
                ChatHelper.OnNewMessage(users, groupId, Globals.AppVisible && showNotification);

                if (showNotification && !Globals.AppVisible)
                {
                    Globals.Notify.OnNewMessage(users.UserId, users.FriendId, groupId);
                }
            }
            else
            {
                MainHelper.OnNewMessage(users.UserId!);
                if (showNotification)
                {
                    Globals.Notify.OnNewMessage(users.UserId, users.FriendId, groupId);
                }
            }
        }

        internal static void OnDesktop(string userId)
        {
            ChatHelper.OnDesktop(userId);
        }

        internal static void OnWarning(PeerUsers users, WarningType type)
        {
            // Warnings always refer to the direct chat, so an empty group id is used and the chat
            // is refreshed through its new-message path. Unlike OnNewMessage, there is no flag to
            // suppress the system notification.
            bool isVisible = ChatHelper.IsChatVisible(users, string.Empty, false);
            if (isVisible)
            {
                ChatHelper.OnNewMessage(users, string.Empty, Globals.AppVisible);

                if (!Globals.AppVisible)
                {
                    Globals.Notify.OnWarning(users.UserId!, users.FriendId!, type);
                }
            }
            else
            {
                MainHelper.OnNewMessage(users.UserId!);
                Globals.Notify.OnWarning(users.UserId!, users.FriendId!, type);
            }
        }

        internal static void OnMessageStateChanged(PeerUsers users, string? groupId, MessageState state, bool playNotification, bool showNotification = true)
        {
            // Unlike the lookups in OnNewMessage and OnWarning, this one passes ignoreActive as
            // true.
            bool isVisible = ChatHelper.IsChatVisible(users, groupId, true);
            if (isVisible)
            {
                ChatHelper.OnMessageStateChanged(users, groupId, state, Globals.AppVisible && playNotification);

                if (showNotification && !Globals.AppVisible)
                {
                    Globals.Notify.OnReaded(users.UserId, users.FriendId, groupId);
                }
            }
            else
            {
                MainHelper.OnMessageStateChanged(users.UserId);
                // With no open chat, only a change to Readed raises a notification; other states
                // just refresh the main list.
                if (showNotification && state == MessageState.Readed)
                {
                    Globals.Notify.OnReaded(users.UserId, users.FriendId, groupId);
                }
            }
        }

        internal static void OnNoLongerInGroupReceived(PeerUsers users, string groupId)
        {
            bool isVisible = CommHelper.IsCommVisible(users, groupId, true);
            if (isVisible)
            {
                // An open conversation is refreshed by resending profile data with a null profile.
                CommHelper.OnProfileReceived(users, null);
            }
            else
            {
                MainHelper.OnMessageStateChanged(users.UserId!);
            }
        }

        internal static void OnProfileReceived(PeerUsers? users, DetailedProfile? profile)
        {
            bool isVisible = CommHelper.IsCommVisible(users!, string.Empty, true);
            if (isVisible)
            {
                CommHelper.OnProfileReceived(users!, profile);
            }
            else
            {
                MainHelper.OnProfileReceived(users!.UserId!);
            }
        }

        internal static void OnProgress(PeerUsers users, string groupId, MessageType type, long timeTicks, bool isSender, string? progressId, bool removeNotification)
        {
            // On the receiving side the reported type is replaced with Download, whatever the
            // original type was. The notification below still gets the original type.
            ChatHelper.OnProgress(users, groupId, isSender ? type : MessageType.Download, timeTicks, isSender);

            // removeNotification clears the progress notification identified by progressId.
            // Otherwise that notification is created or updated, with !isSender passed as its last
            // flag.
            if (removeNotification)
            {
                Globals.Notify.RemoveUpDownProgressNotification(users.UserId, users.FriendId, progressId);
            }
            else
            {
                Globals.Notify.OnUpDownProgress(users.UserId, users.FriendId, type, progressId, !isSender);
            }
        }
    }
}
