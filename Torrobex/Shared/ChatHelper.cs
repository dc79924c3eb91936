/*
 * Forwards chat events for one peer or group to the chat listener that CommHelper.GetTypedComm
 * finds for it, so callers such as FormOrNoteHelper need not know whether a chat screen is open.
 * Each method looks the listener up again on every call. When none is found, the event is dropped
 * and the boolean queries answer false. Calls into the listener are wrapped so that an exception
 * is logged under TAG with the method name and does not reach the caller; IsChatVisible alone has
 * no try block.
 */
using System;
using Torrobex.Communication;
using Torrobex.Logs;

namespace Torrobex.Shared
{
    internal static class ChatHelper
    {
        /// <summary>
        /// Prefix for log entries; each handler appends its own method name.
        /// </summary>
        private static readonly string TAG = "ChatHelper";

        /// <summary>
        /// True when a chat listener exists for these users and group. ignoreActive is passed
        /// straight to the lookup, while the event methods below always pass false.
        /// </summary>
        internal static bool IsChatVisible(PeerUsers users, string? groupId, bool ignoreActive)
        {
            IChatListner? typedComm = CommHelper.GetTypedComm<IChatListner>(users, groupId, ignoreActive);
            return typedComm != null;
        }

        /// <summary>
        /// Answers false without any lookup while Globals.AppVisible is off, so a hidden app never
        /// reports a message as read. A missing listener or a thrown exception also gives false.
        /// </summary>
        internal static bool IsReaded(PeerUsers users, string? groupId)
        {
            bool result = false;
            if (Globals.AppVisible)
            {
                try
                {
                    IChatListner? typedComm = CommHelper.GetTypedComm<IChatListner>(users, groupId, false);
                    if (typedComm != null)
                    {
                        result = typedComm.IsReaded();
                    }
                }
                catch (Exception ex)
                {
                    LogHelper.Error(TAG + " - IsReaded", ex.Message);
                }
            }
            return result;
        }

        internal static void OnStopWriting(PeerUsers users, string? groupId)
        {
            try
            {
                IChatListner? typedComm = CommHelper.GetTypedComm<IChatListner>(users, groupId, false);
                if (typedComm != null)
                {
                    typedComm.OnStopWriting();
                }
            }
            catch (Exception ex)
            {
                LogHelper.Error(TAG + " - OnStopWriting", ex.Message);
            }
        }

        internal static void OnStartWriting(PeerUsers users, string? groupId)
        {
            try
            {
                IChatListner? typedComm = CommHelper.GetTypedComm<IChatListner>(users, groupId, false);
                if (typedComm != null)
                {
                    // The listener receives the friend's id through a null-forgiving operator, so
                    // FriendId is expected to be set by this point.
                    typedComm.OnStartWriting(users.FriendId!);
                }
            }
            catch (Exception ex)
            {
                LogHelper.Error(TAG + " - OnStartWriting", ex.Message);
            }
        }

        internal static void OnDesktop(string userId)
        {
            try
            {
                // Looks the listener up by user id alone, with no group or active-state argument.
                IChatListner? typedComm = CommHelper.GetTypedComm<IChatListner>(userId!);
                if (typedComm != null)
                {
                    typedComm.OnDesktop();
                }
            }
            catch (Exception ex)
            {
                LogHelper.Error(TAG + " - OnDesktop", ex.Message);
            }
        }

        internal static void OnNewMessage(PeerUsers users, string? groupId, bool playNotification)
        {
            try
            {
                IChatListner? typedComm = CommHelper.GetTypedComm<IChatListner>(users, groupId, false);
                if (typedComm != null)
                {
                    // Whether a sound plays is decided by the caller; FormOrNoteHelper only sets
                    // it while the app is visible.
                    typedComm.OnNewMessage(playNotification);
                }
            }
            catch(Exception ex)
            {
                LogHelper.Error(TAG + " - OnNewMessage", ex.Message);
            }
        }

        internal static void OnMessageStateChanged(PeerUsers users, string? groupId, MessageState state, bool playNotification)
        {
            try
            {
                IChatListner? typedComm = CommHelper.GetTypedComm<IChatListner>(users, groupId, false);
                if (typedComm != null)
                {
                    typedComm.OnMessageStateChanged(state, playNotification);
                }
            }
            catch(Exception ex)
            {
                LogHelper.Error(TAG + " - OnMessageStateChanged", ex.Message);
            }
        }

        internal static void OnProgress(PeerUsers users, string? groupId, MessageType type, long timeTicks, bool isSender)
        {
            try
            {
                IChatListner? typedComm = CommHelper.GetTypedComm<IChatListner>(users, groupId, false);
                if (typedComm != null)
                {
                    typedComm.OnProgress(type, timeTicks, isSender);
                }
            }
            catch (Exception ex)
            {
                LogHelper.Error(TAG + " - OnProgress", ex.Message);
            }
        }
    }
}
