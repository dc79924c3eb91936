/*
 * Turns connection states, call results, user status text and stored call-log messages into
 * display strings from the resource table; PostResult is a plain pair of flags.
 */
using Torrobex.Communication;
using Torrobex.Resources.Strings;

using System;

namespace Torrobex.Shared
{
    internal class StringHandler
    {
        /// <summary>
        /// isOnline is true, and the text is the connected status, only when
        /// Globals.Client.IsConnected returns a non-null client for the pair.
        /// </summary>
        internal static string ResolveRealStateString(string userId, string friendId, out bool isOnline)
        {
            isOnline = false;
            string msg = GlobalResources.StatusReady;

            var client = Globals.Client.IsConnected(userId, friendId);

            if (client != null)
            {
                isOnline = true;
                msg = GlobalResources.StatusConnected;
            }

            return msg;
        }

        /// <summary>
        /// Any CallResult not listed here yields an empty string.
        /// </summary>
        internal static string ResolveCallResultString(CallResult sendResult)
        {
            string msg = string.Empty;

            switch (sendResult)
            {
                case CallResult.Offline:
                    msg = GlobalResources.Offline;
                    break;
                case CallResult.Self:
                    msg = GlobalResources.SelfCall;
                    break;
                case CallResult.SelfOffline:
                    msg = GlobalResources.SelfOffline;
                    break;
                case CallResult.NoGroupMember:
                    msg = GlobalResources.NoGroupMember;
                    break;
            }

            return msg;
        }

        internal static string ResolveUserStateString(string state)
        {
            return !string.IsNullOrWhiteSpace(state) ? state : string.Format(GlobalResources.StatusDefault, PlatformHelper.AppName);
        }

        /// <summary>
        /// Messages other than the missed-call marker are read as SUCCESSCALL:ticks with an
        /// optional third part, where 1 means incoming and any other integer means outgoing.
        /// Anything else is returned unchanged.
        /// </summary>
        internal static string ResolveCallString(string message, bool videoCall)
        {
            string callString = message;

            if (callString == ConvConsts.MISSEDCALL)
            {
                callString = GlobalResources.MissedCallMessage;
            }
            else
            {
                var split = callString.Split(':');

                if (split.Length >= 2 && split[0] == ConvConsts.SUCCESSCALL)
                {
                    // For example, 36000000000 ticks is 3600 seconds and shows as 01:00:00; with a
                    // third part of 1, the text is prefixed with the incoming word.
                    long ticks = Convert.ToInt64(split[1]);
                    TimeSpan duration = new TimeSpan(ticks);

                    // Four or more parts leave the direction out, since the direction is read only
                    // when there are exactly three.
                    var incoming = split.Length == 3 ? (bool?)(Convert.ToInt32(split[2]) == 1) : null;
                    string direction = !incoming.HasValue ? string.Empty : (incoming.Value ? GlobalResources.Incoming : GlobalResources.Outgoing) + " ";

                    callString = string.Format(direction + (videoCall ? GlobalResources.SuccessfullCallVideo : GlobalResources.SuccessfullCallAudio), duration.ToString("hh\\:mm\\:ss"));
                }
            }

            return callString;
        }
    }

    internal class PostResult
    {
        internal bool Saved { get; set; }
        internal bool CanClose { get; set; }
    }
}
