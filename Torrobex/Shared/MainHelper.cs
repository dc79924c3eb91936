/*
 * Forwards list-level events to the single main listener held in Main, which other code assigns
 * and may leave null. Each forwarder does nothing while Main is null. It logs any exception thrown
 * by the listener under TAG instead of passing it to the caller, so FormOrNoteHelper can call
 * these methods unconditionally.
 */
using System;
using System.Collections.Generic;
using Torrobex.Communication;
using Torrobex.Logs;

namespace Torrobex.Shared
{
    internal static class MainHelper
    {
        private static readonly string TAG = "MainHelper";

        /// <summary>
        /// Set from outside; replacing it redirects all later events, and setting it to null
        /// silences them.
        /// </summary>
        internal static IMainListner? Main { get; set; }

        internal static void OnProfileReceived(string userId)
        {
            if (Main != null)
            {
                try
                {
                    // userId is passed on as given; the null-forgiving operator adds no check.
                    Main.OnProfileReceived(userId!);
                }
                catch (Exception ex)
                {
                    LogHelper.Error(TAG + " - OnProfileReceived", ex.Message);
                }
            }
        }

        internal static void OnPostsChanged(string userId)
        {
            if (Main != null)
            {
                try
                {
                    Main.OnPostsChanged(userId!);
                }
                catch (Exception ex)
                {
                    LogHelper.Error(TAG + " - OnPostsChanged", ex.Message);
                }
            }
        }

        internal static void OnNewMessage(string userId)
        {
            if (Main != null)
            {
                try
                {
                    Main.OnNewMessage(userId!);
                }
                catch (Exception ex)
                {
                    LogHelper.Error(TAG + " - OnNewMessage", ex.Message);
                }
            }
        }

        internal static void OnMessageStateChanged(string userId)
        {
            if (Main != null)
            {
                try
                {
                    Main.OnMessageStateChanged(userId!);
                }
                catch (Exception ex)
                {
                    LogHelper.Error(TAG + " - OnMessageStateChanged", ex.Message);
                }
            }
        }

        /// <summary>
        /// The invites set is handed to the listener as received, including when it is empty.
        /// </summary>
        internal static void OnInvites(HashSet<string> invites, bool newFinishedFriends)
        {
            if (Main != null)
            {
                try
                {
                    Main.OnInvites(invites, newFinishedFriends);
                }
                catch (Exception ex)
                {
                    LogHelper.Error(TAG + " - OnInvites", ex.Message);
                }
            }
        }
    }
}
