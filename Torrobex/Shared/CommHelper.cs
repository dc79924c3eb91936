/*
 * Keeps a registry of communication listeners keyed by user id, friend id and runtime type, and
 * finds or notifies them by key prefix. Register and Unregister maintain the dictionary. The
 * lookup and broadcast methods build a prefix with GetSearchId and scan every key, since the
 * dictionary cannot be searched by prefix. Other helpers call IsCommVisible and GetTypedComm to
 * decide whether an event has a listener to go to.
 */
using System;
using System.Collections.Concurrent;
using Torrobex.Logs;
using Torrobex.Communication;

namespace Torrobex.Shared
{
    internal static class CommHelper
    {
        static readonly string TAG = "CommHelper";
        static readonly ConcurrentDictionary<string, ICommListner> comms = new ConcurrentDictionary<string, ICommListner>();

        /// <summary>
        /// Builds the key as User.Id_Friend.Id_Type, for example 5_12_ followed by the type's full
        /// name, so one user pair can hold one comm of each type.
        /// </summary>
        private static string GetCommId(ICommListner comm)
        {
            return string.Format("{0}_{1}_{2}", comm.User.Id, comm.Friend.Id, comm.GetType());
        }

        /// <summary>
        /// With a group id the prefix is UserId_groupId_, for example 5_g1_, which matches comms
        /// whose Friend.Id is the group. Otherwise the prefix is users.ToString() plus the
        /// separator, and it must match the start of the key.
        /// </summary>
        private static string GetSearchId(PeerUsers users, string groupId)
        {
            return (!string.IsNullOrWhiteSpace(groupId) ? users.UserId + "_" + groupId : users.ToString()) + "_";
        }

        internal static ICommListner GetComm(PeerUsers users, string groupId, bool ignoreActive)
        {
            return GetTypedComm<ICommListner>(users, groupId, ignoreActive);
        }

        /// <summary>
        /// A second comm with the same user pair and type is ignored, so the first one registered
        /// stays. A null comm throws, and the exception is only logged.
        /// </summary>
        internal static void Register(ICommListner comm)
        {
            try
            {
                string commId = GetCommId(comm);

                if (!comms.ContainsKey(commId))
                {
                    comms.TryAdd(commId, comm);
                }
            }
            catch(Exception ex)
            {
                LogHelper.Error(TAG + " - Register", ex.Message);
            }
        }

        /// <summary>
        /// Removes the entry under the same key even if it holds a different instance of the same
        /// type for that pair.
        /// </summary>
        internal static void Unregister(ICommListner comm)
        {
            try
            {
                string commId = GetCommId(comm);

                if (comms.ContainsKey(commId))
                {
                    comms.TryRemove(commId, out ICommListner currComm);
                }
            }
            catch (Exception ex)
            {
                LogHelper.Error(TAG + " - Unregister", ex.Message);
            }
        }

        internal static T GetTypedComm<T>(PeerUsers users, string groupId, bool ignoreActive)
        {
            // Stays default(T) when nothing matches. The loop does not stop at a hit, so among
            // several matches the last one enumerated wins.
            T foundComm = default(T);

            try
            {
                string searchId = GetSearchId(users, groupId);

                foreach (string key in comms.Keys)
                {
                    // The search id ends with the separator, so a search for "5_1_" does not
                    // match "5_12_...".
                    if (key.StartsWith(searchId))
                    {
                        // A comm must be active unless ignoreActive is set, and it must also be a
                        // T to be returned.
                        if (ignoreActive || comms[key].IsActive)
                        {
                            if (comms[key] is T targetComm)
                            {
                                foundComm = targetComm;
                            }
                        }
                    }
                }
            }
            catch (Exception ex)
            {
                // An exception, such as a key removed by another thread before comms[key] reads
                // it, ends the scan and returns what was found so far.
                LogHelper.Debug(TAG + " - GetTypedComm", ex.Message, false);
            }

            return foundComm;
        }

        /// <summary>
        /// Matches on User.Id alone, across all friends and groups, and only active comms count.
        /// </summary>
        internal static T GetTypedComm<T>(string userId)
        {
            T foundComm = default(T);

            try
            {
                foreach (ICommListner comm in comms.Values)
                {
                    if (comm.User.Id == userId && comm.IsActive)
                    {
                        if (comm is T targetComm)
                        {
                            foundComm = targetComm;
                        }
                    }
                }
            }
            catch (Exception ex)
            {
                LogHelper.Debug(TAG + " - GetTypedComm", ex.Message, false);
            }

            return foundComm;
        }

        internal static bool IsCommVisible(PeerUsers users, string groupId, bool ignoreActive)
        {
            bool found = false;

            try
            {
                string searchId = GetSearchId(users, groupId);

                foreach (string key in comms.Keys)
                {
                    if (key.StartsWith(searchId))
                    {
                        if (ignoreActive || comms[key].IsActive)
                        {
                            found = true;
                        }
                    }
                }
            }
            catch(Exception ex)
            {
                LogHelper.Error(TAG + " - IsCommVisible", ex.Message);
            }

            return found;
        }

        /// <summary>
        /// Notifies every comm for the pair, whether active or not. An exception from one listener
        /// ends the loop for the rest.
        /// </summary>
        internal static void OnProfileReceived(PeerUsers users, DetailedProfile profile)
        {
            try
            {
                string searchId = GetSearchId(users, string.Empty);

                foreach (string key in comms.Keys)
                {
                    if (key.StartsWith(searchId))
                    {
                        comms[key].OnProfileReceived(profile);
                    }
                }
            }
            catch(Exception ex)
            {
                LogHelper.Error(TAG + " - OnProfileReceived", ex.Message);
            }
        }

        internal static void OnConnectionChanged(PeerUsers users)
        {
            try
            {
                string searchId = GetSearchId(users, string.Empty);

                foreach (string key in comms.Keys)
                {
                    if (key.StartsWith(searchId))
                    {
                        comms[key].OnConnectionChanged();
                    }
                }
            }
            catch(Exception ex)
            {
                LogHelper.Error(TAG + " - OnConnectionChanged", ex.Message);
            }
        }
    }
}
