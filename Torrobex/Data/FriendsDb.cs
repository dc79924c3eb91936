/*
 * Reads and writes the local SQLite tables that hold a user's friends, invites, queued outgoing
 * invites and pending reconnections (FRIENDS, INVITES, INVITESTOSEND, MUSTCONNECT), and deletes a
 * friend's rows across several other tables. Most rows are keyed by the pair ID (the local
 * account) and FRIENDID (the peer), and every method builds column-to-value dictionaries that it
 * passes as the filter or the values of a SqliteDatabase call. Failures are not thrown: each
 * method reads database.HasError after its calls and turns it into a bool, a Success flag or an
 * empty result. Most methods open their own SqliteDatabase in a using block. IsFriend,
 * GetFriendProfile, GetLastOnline and SaveMustConnectFriend can instead borrow an open connection,
 * so callers can run a sequence on one connection, and they dispose only a connection they
 * created. Peers with unsent non-web messages get a MUSTCONNECT row whose TRYCOUNT, while below 3,
 * keeps them listed for reconnection.
 */
using System;
using System.Collections.Generic;
using System.Threading.Tasks;
using Torrobex.Communication;
using Torrobex.Json;
using Torrobex.Resources.Strings;
using Torrobex.Shared;

namespace Torrobex.Data
{
    /// <summary>
    /// Stateless helper: every member is static and the only field is a constant SQL fragment
    /// shared by the profile queries.
    /// </summary>
    internal class FriendsDb
    {
        /// <summary>
        /// Selected as a computed column so rows map to an IsGroup flag: 1 when GROUPOWNER is set,
        /// 0 when it is NULL. Group rows live in FRIENDS beside plain friends, and the " AND
        /// GROUPOWNER IS NULL" suffix used elsewhere drops them.
        /// </summary>
        private static readonly string ISGROUP = "CASE WHEN GROUPOWNER IS NULL THEN 0 ELSE 1 END AS ISGROUP";

        #region Save, Read

        /// <summary>
        /// Adds each invited profile as a friend row of userId. When a row already exists, pending
        /// or confirmed, nothing is inserted, and if finished is true the row is confirmed by
        /// setting NEEDSCONFIRM to 0. New rows are stored pending (NEEDSCONFIRM 1) unless finished
        /// is true. FriendsAdded is true when at least one insert affected a row, and Success
        /// reflects HasError after the whole loop.
        /// </summary>
        internal static async Task<InsertFriendResult> InsertFriends(string userId, HashSet<InviteProfile> invites, bool finished)
        {
            InsertFriendResult result = new InsertFriendResult();
            using (SqliteDatabase database = new SqliteDatabase())
            {
                // Both timestamps are taken once before the loop, so every row inserted in one
                // call shares the same TIMETICKS, LASTPOST and LASTMESSAGE values.
                long insertTicks = DateTime.UtcNow.Ticks;

                Dictionary<string, object> insertValues = new Dictionary<string, object>();
                // The filter and value dictionaries are created once and reused on each iteration;
                // they must be cleared before refilling because Dictionary.Add throws on a key
                // that is already present.
                Dictionary<string, object> activateQuery = new Dictionary<string, object>();
                Dictionary<string, object> activateValues = new Dictionary<string, object>
                {
                    { "NEEDSCONFIRM", 0 }
                };

                long lastTicks = DateTime.UtcNow.Ticks;
                foreach (InviteProfile invite in invites)
                {
                    // mustConfirmed is false here so a pending row also counts as existing, which
                    // keeps a second call from inserting a duplicate row for the same pair.
                    if (await IsFriend(userId, invite.Id, false, database).ConfigureAwait(false))
                    {
                        // Only this confirming update is skipped once the shared connection
                        // reports an error.
                        if (finished && !database.HasError)
                        {
                            activateQuery.Clear();
                            activateQuery.Add("ID", userId);
                            activateQuery.Add("FRIENDID", invite.Id);

                            await database.UpdateAsync("FRIENDS", activateValues, activateQuery).ConfigureAwait(false);
                        }
                    }
                    else
                    {
                        insertValues.Clear();
                        insertValues.Add("ID", userId);
                        insertValues.Add("FRIENDID", invite.Id);
                        insertValues.Add("NAME", invite.Name);
                        insertValues.Add("PICTURE", invite.Picture);
                        insertValues.Add("LASTPOST", lastTicks);
                        insertValues.Add("LASTMESSAGE", lastTicks);
                        insertValues.Add("TIMETICKS", insertTicks);
                        // Maps the flag to the stored integer: finished true gives 0 (confirmed),
                        // finished false gives 1 (still needs confirmation).
                        insertValues.Add("NEEDSCONFIRM", Convert.ToInt32(!finished));
                        // InsertAsync returns an affected-row count; the |= keeps FriendsAdded
                        // true once any insert has added a row, even if later inserts add none.
                        result.FriendsAdded |= (await database.InsertAsync("FRIENDS", insertValues).ConfigureAwait(false) > 0);
                    }
                }

                result.Success = !database.HasError;
            }

            return result;
        }

        /// <summary>
        /// A null, empty or whitespace name is stored as NULL, so the ordering expression "CASE
        /// WHEN CUSTOMNAME IS NULL THEN NAME" used by the friend lists falls back to the friend's
        /// own NAME.
        /// </summary>
        internal static async Task SetFriendName(string userId, string friendId, string name)
        {
            using (SqliteDatabase database = new SqliteDatabase())
            {
                await database.UpdateAsync("FRIENDS", new Dictionary<string, object> { { "CUSTOMNAME", string.IsNullOrWhiteSpace(name) ? null : name } },
                    new Dictionary<string, object> { { "ID", userId }, { "FRIENDID", friendId } })
                    .ConfigureAwait(false);
            }
        }

        /// <summary>
        /// Returns the TIMETICKS stored for the pair; UpdateFriendsProfile and InsertFriends write
        /// this column, so it marks when the friend row was last written.
        /// </summary>
        internal static async Task<long> GetLastUpdated(PeerUsers users)
        {
            long lastUpdated = 0;
            using (SqliteDatabase database = new SqliteDatabase())
            {
                lastUpdated = await database.ExecuteScalarAsync<long>("FRIENDS", "TIMETICKS",
                    new Dictionary<string, object>
                    {
                        { "ID", users.UserId },
                        { "FRIENDID", users.FriendId }
                    })
                    .ConfigureAwait(false);
            }
            return lastUpdated;
        }

        /// <summary>
        /// Copies a friend's own profile onto the local FRIENDS row. The friend's IFollowing (the
        /// friend follows this user) goes into ISFOLLOWING, which GetFollowInformation counts as
        /// followers, and the friend's CanGetLocation goes into ALLOWEDMELOCATION, read back by
        /// AllowedMeLocation.
        /// </summary>
        internal static async Task UpdateFriendsProfile(string userId, DetailedProfile friend)
        {
            using (SqliteDatabase database = new SqliteDatabase())
            {
                Dictionary<string, object> where = new Dictionary<string, object>
                {
                    { "ID", userId },
                    { "FRIENDID", friend.Id }
                };

                // With Globals.IsFakeDB set, only the timestamp, follow flag and location
                // permission are written; name, status, pictures and details on the row stay as
                // they are.
                if (Shared.Globals.IsFakeDB)
                {
                    await database.UpdateAsync("FRIENDS",
                        new Dictionary<string, object>
                        {
                            { "TIMETICKS", DateTime.UtcNow.Ticks },
                            { "ISFOLLOWING", Convert.ToInt32(friend.IFollowing) },
                            { "ALLOWEDMELOCATION", Convert.ToInt32(friend.CanGetLocation) }
                        }, where)
                        .ConfigureAwait(false);

                    // Returning here skips the full update below.
                    return;
                }

                // Full update: DETAILS is stored as a JSON string, which GetFriends turns back
                // into ProfileDetails and GetFriendProfileDetails returns raw.
                await database.UpdateAsync("FRIENDS",
                    new Dictionary<string, object>
                    {
                            { "NAME", friend.Name },
                            { "STATUS", friend.Status },
                            { "PICTURE", friend.Picture },
                            { "COVERIMAGE", friend.CoverImage },
                            { "TIMETICKS", DateTime.UtcNow.Ticks },
                            { "ISFOLLOWING", Convert.ToInt32(friend.IFollowing) },
                            { "DETAILS", JsonHelper.ConvertToJson(friend.Details) },
                            { "ALLOWEDMELOCATION", Convert.ToInt32(friend.CanGetLocation) }
                }, where)
                .ConfigureAwait(false);
            }
        }

        /// <summary>
        /// Records an incoming or outgoing invite unless the peer already has a FRIENDS row
        /// (pending or confirmed), in which case AlwaysExisting is true and no INVITES row is
        /// written.
        /// </summary>
        internal static async Task<InsertInviteResult> InsertOrUpdateInvites(string userId, InviteProfile invite)
        {
            InsertInviteResult result = new InsertInviteResult();
            using (SqliteDatabase database = new SqliteDatabase())
            {
                result.AlwaysExisting = await IsFriend(userId, invite.Id, false, database).ConfigureAwait(false);
                if (!result.AlwaysExisting)
                {
                    Dictionary<string, object> values = new Dictionary<string, object>
                    {
                        { "ID", userId },
                        { "FRIENDID", invite.Id },
                        { "TIMETICKS", invite.TimeTicks },
                        { "NAME", invite.Name },
                        { "PICTURE", invite.Picture },
                        { "INVITETYPE", Convert.ToInt32(invite.InviteType) }
                    };

                    // The upsert is keyed on ID and FRIENDID, so a second invite from the same
                    // peer overwrites the first, including its type; AlwaysExisting then takes the
                    // Found flag of the upsert result.
                    result.AlwaysExisting = (await database.InsertOrUpdateAsync("INVITES", values,
                        new Dictionary<string, object>
                        {
                            { "ID", userId },
                            { "FRIENDID", invite.Id }
                        })
                        .ConfigureAwait(false)).Found;
                }

                result.Success = !database.HasError;
            }

            return result;
        }

        /// <summary>
        /// The filter includes INVITETYPE, so only the invite of that exact type is removed.
        /// Returns true only when at least one row was deleted and no error was reported.
        /// </summary>
        internal static async Task<bool> RemoveInvite(string userId, InviteProfile invite)
        {
            bool result = false;
            using (SqliteDatabase database = new SqliteDatabase())
            {
                result = ((await database.DeleteAsync("INVITES",
                    new Dictionary<string, object>
                    {
                        { "ID", userId },
                        { "FRIENDID", invite.Id },
                        { "INVITETYPE", Convert.ToInt32(invite.InviteType) }
                    })
                    .ConfigureAwait(false)) > 0)
                    && !database.HasError;
            }

            return result;
        }

        /// <summary>
        /// A confirmed friend row wins. A pending row (NEEDSCONFIRM 1) does not count as Friends
        /// and falls through to the invite check, giving Invited if any INVITES row exists for the
        /// pair, otherwise None.
        /// </summary>
        internal static async Task<RelationshipType> GetRelationship(string userId, string friendId)
        {
            RelationshipType result = RelationshipType.None;
            using (SqliteDatabase database = new SqliteDatabase())
            {
                if (await IsFriend(userId, friendId, true, database).ConfigureAwait(false))
                {
                    result = RelationshipType.Friends;
                }
                else if ((await database.ExecuteScalarAsync<int>("INVITES", "COUNT(*)",
                    new Dictionary<string, object>
                    {
                        { "ID", userId },
                        { "FRIENDID", friendId }
                    })
                    .ConfigureAwait(false)) > 0)
                {
                    result = RelationshipType.Invited;
                }
            }

            return result;
        }

        /// <summary>
        /// Counts every INVITES row of userId, of any invite type and with no time limit.
        /// </summary>
        internal static async Task<int> GetRecentInvites(string userId)
        {
            int countInvites = 0;
            using (SqliteDatabase database = new SqliteDatabase())
            {
                countInvites = await database.ExecuteScalarAsync<int>("INVITES", "COUNT(*)",
                    new Dictionary<string, object>
                    {
                        { "ID", userId }
                    })
                    .ConfigureAwait(false);
            }
            return countInvites;
        }

        /// <summary>
        /// One grouped query yields a count per invite type, and each group row is copied into the
        /// matching counter. Types absent from the table, or not handled by the switch, leave their
        /// counter at its default.
        /// </summary>
        internal static async Task<InviteCounts> GetInviteCounts(string userId)
        {
            InviteCounts result = new InviteCounts();
            using (SqliteDatabase database = new SqliteDatabase())
            {
                // The GROUP BY is passed as the text appended after the ID filter; COUNT(*) is
                // aliased COUNT so it maps onto the Count property.
                List<ObjectReader.InviteCountSelect> list = await database.SelectAsync<ObjectReader.InviteCountSelect>("INVITES", new HashSet<string> { "COUNT(*) AS COUNT", "INVITETYPE" },
                    new Dictionary<string, object>
                    {
                        { "ID", userId }
                    },
                    " GROUP BY INVITETYPE")
                    .ConfigureAwait(false);

                if (!database.HasError && list?.Count > 0)
                {
                    foreach (ObjectReader.InviteCountSelect invType in list)
                    {
                        switch (invType.InviteType)
                        {
                            case InviteType.Accepted:
                                result.Accepted = invType.Count;
                                break;
                            case InviteType.NewInvite:
                                result.NewInvites = invType.Count;
                                break;
                            case InviteType.NotAccepted:
                                result.NotAccepted = invType.Count;
                                break;
                        }
                    }
                }
            }

            return result;
        }

        /// <summary>
        /// Lists the invites of userId, newest first by TIMETICKS. With allTypes true, invType is
        /// ignored and all types are returned. FRIENDID is aliased ID so it fills InviteProfile.Id.
        /// </summary>
        internal static async Task<List<InviteProfile>> GetInvites(string userId, InviteType invType, bool allTypes)
        {
            List<InviteProfile> result = new List<InviteProfile>();
            using (SqliteDatabase database = new SqliteDatabase())
            {
                Dictionary<string, object> where = new Dictionary<string, object>
                {
                    { "ID", userId }
                };
                if (!allTypes)
                {
                    where.Add("INVITETYPE", Convert.ToInt32(invType));
                }

                List<InviteProfile> selectResult = await database.SelectAsync<InviteProfile>("INVITES", new HashSet<string> { "FRIENDID AS ID", "NAME", "PICTURE", "INVITETYPE", "TIMETICKS" },
                    where,
                    string.Empty, "TIMETICKS DESC").ConfigureAwait(false);
                // On an error or an empty result the method returns the empty list it created,
                // never null.
                if (!database.HasError && selectResult?.Count > 0)
                {
                    result.AddRange(selectResult);
                }
            }

            return result;
        }

        /// <summary>
        /// Deletes each peer's invites of every type, since the filter has no INVITETYPE unlike
        /// RemoveInvite. After the first error the loop keeps running but issues no more deletes.
        /// An empty set returns true when the connection has no error.
        /// </summary>
        internal static async Task<bool> DeleteInvites(string userId, HashSet<InviteProfile> invites)
        {
            bool result = false;

            using (SqliteDatabase database = new SqliteDatabase())
            {
                Dictionary<string, object> queryParams = new Dictionary<string, object>();
                foreach (InviteProfile invite in invites)
                {
                    if (!database.HasError)
                    {
                        // Cleared and refilled per invite because Add throws on a repeated key.
                        queryParams.Clear();
                        queryParams.Add("ID", userId);
                        queryParams.Add("FRIENDID", invite.Id);

                        await database.DeleteAsync("INVITES", queryParams).ConfigureAwait(false);
                    }
                }

                result = !database.HasError;
            }

            return result;
        }

        /// <summary>
        /// Queues an invite for sending later. The row id is a new GUID in "N" format, 32 hex
        /// digits without hyphens. The sender profile and the recipient ids are stored as JSON,
        /// which GetInvitesToSend parses back; DeleteInvitesToSend removes rows by that id.
        /// </summary>
        internal static async Task SaveInviteForLaterSend(InviteProfile fromUser, HashSet<string> toUserIds)
        {
            string id = Guid.NewGuid().ToString("N");
            string userJson = JsonHelper.ConvertToJson(fromUser);
            string toUsers = JsonHelper.ConvertToJson(toUserIds);
            using (SqliteDatabase database = new SqliteDatabase())
            {
                await database.InsertAsync("INVITESTOSEND",
                    new Dictionary<string, object>
                    {
                        { "ID", id },
                        { "FROMUSER", userJson },
                        { "TOUSERS", toUsers }
                    })
                    .ConfigureAwait(false);
            }
        }

        /// <summary>
        /// Reads every queued invite of every account and rebuilds each one by parsing its two JSON
        /// columns. An error or an empty table gives an empty list.
        /// </summary>
        internal static async Task<List<InviteToSend>> GetInvitesToSend()
        {
            List<InviteToSend> result = new List<InviteToSend>();
            using (SqliteDatabase database = new SqliteDatabase())
            {
                List<ObjectReader.InvitesToSendSelect> list = await database.SelectAsync<ObjectReader.InvitesToSendSelect>("INVITESTOSEND", new HashSet<string> { "ID", "FROMUSER", "TOUSERS" })
                    .ConfigureAwait(false);

                if (!database.HasError && list?.Count > 0)
                {
                    foreach (ObjectReader.InvitesToSendSelect sel in list)
                    {
                        result.Add(new InviteToSend { Id = sel.Id, FromUser = JsonHelper.ConvertToObject<InviteProfile>(sel.FromUser), ToUserIds = JsonHelper.ConvertToObject<HashSet<string>>(sel.ToUsers) });
                    }
                }
            }

            return result;
        }

        /// <summary>
        /// Issues one DELETE per id without checking HasError between them, and returns nothing, so
        /// callers cannot tell which deletes succeeded.
        /// </summary>
        internal static async Task DeleteInvitesToSend(HashSet<string> inviteToSendIds)
        {
            using (SqliteDatabase database = new SqliteDatabase())
            {
                foreach(string id in inviteToSendIds)
                {
                    await database.DeleteAsync("INVITESTOSEND", new Dictionary<string, object> { { "ID", id } }).ConfigureAwait(false);
                }
            }
        }

        /// <summary>
        /// Returns the rows for an overview list, ordered case-insensitively by display name
        /// (CUSTOMNAME when set, else NAME). ROWID is exposed as PROFILEID. onlyConfirmed drops
        /// pending rows. A null result from the select becomes an empty list.
        /// </summary>
        internal static async Task<List<FriendsOverview>> GetFriendsOverview(string userId, bool withGroups, bool onlyConfirmed)
        {
            List<FriendsOverview> result = null;
            using (SqliteDatabase database = new SqliteDatabase())
            {
                Dictionary<string, object> where = new Dictionary<string, object>
                {
                    { "ID", userId }
                };
                if (onlyConfirmed)
                {
                    where.Add("NEEDSCONFIRM", 0);
                }
                result = await database.SelectAsync<FriendsOverview>("FRIENDS", new HashSet<string>
                {
                    "ROWID AS PROFILEID",
                    "FRIENDID AS ID",
                    "NAME",
                    "CUSTOMNAME",
                    "PICTURE",
                    "COVERIMAGE",
                    "STATUS",
                    "LASTONLINE",
                    "NEEDSCONFIRM",
                    "ISFOLLOWING",
                    "TIMETICKS",
                    "ALLOWEDMELOCATION",
                    ISGROUP,
                    "BROADCAST"
                },
                where,
                (withGroups ? string.Empty : " AND GROUPOWNER IS NULL"),
                "CASE WHEN CUSTOMNAME IS NULL THEN NAME ELSE CUSTOMNAME END COLLATE NOCASE").ConfigureAwait(false);
            }

            return result ?? new List<FriendsOverview>();
        }

        /// <summary>
        /// Collects the peer ids of every non-group friend row of userId, pending rows included. An
        /// error or no rows gives an empty set.
        /// </summary>
        internal static async Task<HashSet<string>> GetFriendIds(string userId)
        {
            HashSet<string> result = new HashSet<string>();
            using (SqliteDatabase database = new SqliteDatabase())
            {
                List<ObjectReader.IdSelect> list = await database.SelectAsync<ObjectReader.IdSelect>("FRIENDS", new HashSet<string> { "FRIENDID AS ID" },
                    new Dictionary<string, object>
                    {
                        { "ID", userId }
                    },
                    " AND GROUPOWNER IS NULL")
                    .ConfigureAwait(false);
                if (!database.HasError && list?.Count > 0)
                {
                    foreach (ObjectReader.IdSelect sel in list)
                    {
                        result.Add(sel.Id);
                    }
                }
            }

            return result;
        }

        /// <summary>
        /// Reads IFOLLOWING, the flag FollowingFriend writes when this user follows or unfollows
        /// the friend.
        /// </summary>
        internal static async Task<bool> DoIFollowing(PeerUsers users)
        {
            bool result = false;
            using (SqliteDatabase database = new SqliteDatabase())
            {
                result = await database.ExecuteScalarAsync<bool>("FRIENDS", "IFOLLOWING",
                    new Dictionary<string, object>
                    {
                        { "ID", users.UserId },
                        { "FRIENDID", users.FriendId }
                    })
                    .ConfigureAwait(false);
            }

            return result;
        }

        /// <summary>
        /// Returns the raw DETAILS JSON text for the pair, without parsing it.
        /// </summary>
        internal static async Task<string> GetFriendProfileDetails(string userId, string friendId)
        {
            string result = string.Empty;
            using (SqliteDatabase database = new SqliteDatabase())
            {
                result = await database.ExecuteScalarAsync<string>("FRIENDS", "DETAILS",
                    new Dictionary<string, object>
                    {
                        { "ID", userId },
                        { "FRIENDID", friendId }
                    })
                    .ConfigureAwait(false);
            }

            return result;
        }

        /// <summary>
        /// Removes everything kept about the given peers, one table at a time and with the FRIENDS
        /// row last. SETTINGS names the peer column SUBID, the other tables FRIENDID. The list of
        /// ids is passed as the filter value for all peers at once. An error does not stop the
        /// later deletes; the result reads HasError once, after all five.
        /// </summary>
        internal static async Task<bool> DeleteFriends(string userId, List<string> friendIds)
        {
            bool result = false;
            using (SqliteDatabase database = new SqliteDatabase())
            {
                Dictionary<string, object> queryParams = new Dictionary<string, object>
                {
                    { "ID", userId },
                    { "SUBID", friendIds }
                };

                await database.DeleteAsync("SETTINGS", queryParams).ConfigureAwait(false);

                queryParams.Clear();
                queryParams.Add("ID", userId);
                queryParams.Add("FRIENDID", friendIds);

                await database.DeleteAsync("MESSAGES", queryParams).ConfigureAwait(false);
                await database.DeleteAsync("USERPOSTS", queryParams).ConfigureAwait(false);
                await database.DeleteAsync("MUSTCONNECT", queryParams).ConfigureAwait(false);
                await database.DeleteAsync("FRIENDS", queryParams).ConfigureAwait(false);

                result = !database.HasError;
            }
            return result;
        }

        /// <summary>
        /// Makes sure a MUSTCONNECT row exists for the pair. The caller may pass an open connection
        /// to reuse, and only a connection created here is disposed at the end.
        /// </summary>
        internal static async Task SaveMustConnectFriend(string userId, string friendId, bool reset, SqliteDatabase database = null)
        {
            bool mustDispose = false;
            if (database == null)
            {
                mustDispose = true;
                database = new SqliteDatabase();
            }

            // With a borrowed connection that already reports an error, nothing is written.
            if (!database.HasError)
            {
                Dictionary<string, object> queryParams = new Dictionary<string, object>
                {
                    { "ID", userId },
                    { "FRIENDID", friendId }
                };
                // Example: count 0 inserts a row holding only ID and FRIENDID. Count 1 with reset
                // true sets TRYCOUNT back to 0. Count 1 with reset false changes nothing, so
                // repeated calls from the scans below keep the retry count.
                if ((await database.ExecuteScalarAsync<int>("MUSTCONNECT", "COUNT(*)", queryParams).ConfigureAwait(false)) == 0)
                {
                    await database.InsertAsync("MUSTCONNECT", queryParams).ConfigureAwait(false);
                }
                else if (reset)
                {
                    await database.UpdateAsync("MUSTCONNECT", new Dictionary<string, object> { { "TRYCOUNT", 0 } }, queryParams).ConfigureAwait(false);
                }
            }

            if (mustDispose)
            {
                database.Dispose();
            }
        }

        /// <summary>
        /// Scans unsent messages of all accounts (WEB 0, SENT 0), registers each sender and peer
        /// pair in MUSTCONNECT without resetting its tries, then reports whether any pending
        /// reconnection is still worth trying.
        /// </summary>
        internal static async Task<bool> MustConnectFriends()
        {
            bool result = false;
            using (SqliteDatabase database = new SqliteDatabase())
            {
                // Placed first in the column list, DISTINCT applies to the whole ID and FRIENDID
                // pair, so each conversation with unsent messages is registered once.
                List<ObjectReader.IdSelect> unsentFriends = await database.SelectAsync<ObjectReader.IdSelect>("MESSAGES", new HashSet<string> { "DISTINCT ID", "FRIENDID" },
                    new Dictionary<string, object>
                    {
                        { "WEB", 0 },
                        { "SENT", 0 }
                    })
                    .ConfigureAwait(false);

                if (!database.HasError)
                {
                    if (unsentFriends?.Count > 0)
                    {
                        foreach (ObjectReader.IdSelect friend in unsentFriends)
                        {
                            await SaveMustConnectFriend(friend.Id, friend.FriendId, false, database).ConfigureAwait(false);
                        }
                    }
                }

                // The filter dictionary is null and the WHERE is written out because the
                // conditions use table aliases. Example: a row with TRYCOUNT 2 whose account has
                // ONLINE 1 makes the result true, and a row at 3 no longer counts.
                result = ((await database.ExecuteScalarAsync<int>("MUSTCONNECT M JOIN ACCOUNTS A ON A.ID=M.ID", "COUNT(*)", null,
                    " WHERE M.TRYCOUNT<3 AND A.ONLINE=1")
                    .ConfigureAwait(false)) > 0);
            }

            return result;
        }

        /// <summary>
        /// Returns the peers of userId that need a connection, after first registering every peer
        /// with unsent non-web messages in MUSTCONNECT. With incrementTry true, each returned peer
        /// that has a MUSTCONNECT row gets its TRYCOUNT raised by one.
        /// </summary>
        internal static async Task<HashSet<string>> GetMustConnectFriends(string userId, bool incrementTry)
        {
            HashSet<string> result = new HashSet<string>();
            using (SqliteDatabase database = new SqliteDatabase())
            {
                List<ObjectReader.IdSelect> unsentFriends = await database.SelectAsync<ObjectReader.IdSelect>("MESSAGES", new HashSet<string> { "DISTINCT FRIENDID AS ID" },
                    new Dictionary<string, object>
                    {
                        { "ID", userId },
                        { "WEB", 0 },
                        { "SENT", 0 }
                    })
                    .ConfigureAwait(false);

                if (!database.HasError)
                {
                    if (unsentFriends?.Count > 0)
                    {
                        foreach (ObjectReader.IdSelect friend in unsentFriends)
                        {
                            await SaveMustConnectFriend(userId, friend.Id, false, database).ConfigureAwait(false);
                        }
                    }
                }

                // Joining FRIENDS keeps only rows whose peer is still in this user's friend list,
                // and TRYCOUNT below 3 drops pairs that have used up their tries.
                List<ObjectReader.IdSelect> mustConnect = await database.SelectAsync<ObjectReader.IdSelect>("MUSTCONNECT M JOIN FRIENDS F ON F.ID=M.ID AND F.FRIENDID=M.FRIENDID",
                    new HashSet<string> { "M.FRIENDID AS ID" },
                    new Dictionary<string, object> { { "M.ID", userId } }, " AND M.TRYCOUNT<3")
                    .ConfigureAwait(false);

                if (!database.HasError)
                {
                    if (mustConnect?.Count > 0)
                    {
                        foreach (ObjectReader.IdSelect friend in mustConnect)
                        {
                            result.Add(friend.Id);
                        }
                    }
                    // Peers with unsent messages are added even when their MUSTCONNECT row has
                    // reached 3 tries or has no FRIENDS row; the HashSet removes the duplicates
                    // between the two lists.
                    if (unsentFriends?.Count > 0)
                    {
                        foreach (ObjectReader.IdSelect friend in unsentFriends)
                        {
                            result.Add(friend.Id);
                        }
                    }
                }

                if (incrementTry && result.Count > 0)
                {
                    // The current TRYCOUNT of each row is read first because the update below
                    // writes an absolute value computed here, not an increment done in SQL.
                    List<ObjectReader.TrySelect> mustConnectTry = await database.SelectAsync<ObjectReader.TrySelect>(
                        "MUSTCONNECT",
                        new HashSet<string> { "FRIENDID", "TRYCOUNT" },
                        new Dictionary<string, object> { { "ID", userId } }).ConfigureAwait(false);

                    if (!database.HasError && mustConnectTry?.Count > 0)
                    {
                        Dictionary<string, object> values = new Dictionary<string, object>();
                        Dictionary<string, object> updateParams = new Dictionary<string, object>();
                        foreach (ObjectReader.TrySelect tryConnect in mustConnectTry)
                        {
                            // Only rows whose peer is in the result are raised. Example: a row at
                            // TRYCOUNT 2 becomes 3, so the MUSTCONNECT query leaves it out next
                            // time, but the peer still comes back while its messages remain
                            // unsent.
                            if (result.Contains(tryConnect.FriendId))
                            {
                                updateParams.Clear();
                                updateParams.Add("ID", userId);
                                updateParams.Add("FRIENDID", tryConnect.FriendId);

                                values.Clear();
                                values.Add("TRYCOUNT", tryConnect.TryCount + 1);

                                await database.UpdateAsync("MUSTCONNECT", values, updateParams).ConfigureAwait(false);
                            }
                        }
                    }
                }
            }

            return result;
        }

        /// <summary>
        /// Sets IFOLLOWING for the pair. Only when a row was actually changed without error is the
        /// account marked as updated through AccountsDb.MarkAsUpdated.
        /// </summary>
        internal static async Task<bool> FollowingFriend(PeerUsers users, bool following)
        {
            bool result = false;
            using (SqliteDatabase database = new SqliteDatabase())
            {
                result = (await database.UpdateAsync("FRIENDS", new Dictionary<string, object> { { "IFOLLOWING", Convert.ToInt32(following) } },
                    new Dictionary<string, object>
                    {
                        { "ID", users.UserId },
                        { "FRIENDID", users.FriendId }
                    })
                    .ConfigureAwait(false) > 0) && !database.HasError;

                if (result)
                {
                    await AccountsDb.MarkAsUpdated(users.UserId);
                }
            }

            return result;
        }

        /// <summary>
        /// Stores in CANGETLOCATION whether this user lets the friend get their location; it is the
        /// counterpart of ALLOWEDMELOCATION, which holds the friend's permission toward this user.
        /// The account is marked updated only when a row changed without error.
        /// </summary>
        internal static async Task<bool> AllowLoactionFriend(PeerUsers users, bool allowed)
        {
            bool result = false;
            using (SqliteDatabase database = new SqliteDatabase())
            {
                result = (await database.UpdateAsync("FRIENDS", new Dictionary<string, object> { { "CANGETLOCATION", Convert.ToInt32(allowed) } },
                    new Dictionary<string, object>
                    {
                        { "ID", users.UserId },
                        { "FRIENDID", users.FriendId }
                    })
                    .ConfigureAwait(false) > 0) && !database.HasError;

                if (result)
                {
                    await AccountsDb.MarkAsUpdated(users.UserId);
                }
            }

            return result;
        }

        /// <summary>
        /// Reads ALLOWEDMELOCATION, written from the friend's CanGetLocation in
        /// UpdateFriendsProfile.
        /// </summary>
        internal static async Task<bool> AllowedMeLocation(PeerUsers users)
        {
            bool result = false;
            using (SqliteDatabase database = new SqliteDatabase())
            {
                result = await database.ExecuteScalarAsync<bool>("FRIENDS", "ALLOWEDMELOCATION",
                    new Dictionary<string, object>
                    {
                        { "ID", users.UserId },
                        { "FRIENDID", users.FriendId }
                    })
                    .ConfigureAwait(false);
            }

            return result;
        }

        /// <summary>
        /// True only when a MUSTCONNECT row for the pair was removed without error.
        /// </summary>
        internal static async Task<bool> DeleteMustConnectFriend(PeerUsers users)
        {
            bool result = false;
            using (SqliteDatabase database = new SqliteDatabase())
            {
                result = ((await database.DeleteAsync("MUSTCONNECT",
                    new Dictionary<string, object>
                    {
                        { "ID", users.UserId },
                        { "FRIENDID", users.FriendId }
                    })
                    .ConfigureAwait(false)) > 0)
                    && !database.HasError;
            }

            return result;
        }

        /// <summary>
        /// Lists the non-group friends whose ISFOLLOWING flag is 1, that is, those recorded as
        /// following this user.
        /// </summary>
        internal static async Task<HashSet<string>> GetFriendsFollowingMe(string userId)
        {
            HashSet<string> result = new HashSet<string>();
            using (SqliteDatabase database = new SqliteDatabase())
            {
                List<ObjectReader.IdSelect> list = await database.SelectAsync<ObjectReader.IdSelect>("FRIENDS", new HashSet<string> { "FRIENDID AS ID" },
                new Dictionary<string, object>
                {
                        { "ID", userId },
                        { "ISFOLLOWING", 1 }
                },
                " AND GROUPOWNER IS NULL"
)
                .ConfigureAwait(false);
                if (!database.HasError && list?.Count > 0)
                {
                    foreach (ObjectReader.IdSelect sel in list)
                    {
                        result.Add(sel.Id);
                    }
                }
            }

            return result;
        }

        /// <summary>
        /// Two counts on the same connection: Followers from ISFOLLOWING, the friend's flag toward
        /// this user, and Following from IFOLLOWING, this user's flag toward the friend.
        /// </summary>
        internal static async Task<FollowResult> GetFollowInformation(string userId)
        {
            FollowResult result = new FollowResult();
            using (SqliteDatabase database = new SqliteDatabase())
            {
                result.Followers = await database.ExecuteScalarAsync<int>("FRIENDS", "COUNT(*)",
                    new Dictionary<string, object>
                    {
                        { "ID", userId },
                        { "ISFOLLOWING", 1 }
                    }).ConfigureAwait(false);

                result.Following = await database.ExecuteScalarAsync<int>("FRIENDS", "COUNT(*)",
                    new Dictionary<string, object>
                    {
                        { "ID", userId },
                        { "IFOLLOWING", 1 }
                    }).ConfigureAwait(false);
            }

            return result;
        }

        /// <summary>
        /// Adds a localized info message to the chat saying the friend is not in the friend list or
        /// is no longer active. It returns false when no friend row exists, when the type has no
        /// message, when this user has never sent a message in that chat, or when the newest sent
        /// message is already this same info text.
        /// </summary>
        internal static async Task<bool> SaveWarningAsInfoMessage(PeerUsers users, WarningType warningType)
        {
            bool result = false;
            using (SqliteDatabase database = new SqliteDatabase())
            {
                ShortProfile friend = await GetFriendProfile(users.UserId, users.FriendId, database).ConfigureAwait(false);
                if (friend != null)
                {
                    string message = string.Empty;
                    // Any other warning type leaves message empty, and the check below then skips
                    // saving.
                    switch (warningType)
                    {
                        case WarningType.NotInFriendList:
                            // The text uses the friend's stored NAME, not CUSTOMNAME.
                            message = string.Format(GlobalResources.NotInFriendlist, friend.Name);
                            break;
                        case WarningType.NoLongerActive:
                            message = string.Format(GlobalResources.NoLongerActive, friend.Name);
                            break;
                    }

                    if (!string.IsNullOrWhiteSpace(message))
                    {
                        HashSet<string> columns = new HashSet<string>
                        {
                            "MESSAGE",
                            "TYPE"
                        };

                        // SQLite's INDEXED BY makes the query use MESSAGES_IDFRIENDID, and SQLite
                        // reports an error if that index does not exist. The ordering with LIMIT 1
                        // returns just the newest message this user sent.
                        List<ObjectReader.DetailsChatSelect> chats = await database.SelectAsync<ObjectReader.DetailsChatSelect>("MESSAGES INDEXED BY MESSAGES_IDFRIENDID", columns,
                            new Dictionary<string, object>
                            {
                                { "ID", users.UserId },
                                { "FRIENDID", users.FriendId },
                                { "ISSENDER", 1 }
                            }, string.Empty, "TIMETICKS DESC LIMIT 1")
                            .ConfigureAwait(false);

                        if (!database.HasError && chats?.Count == 1)
                        {
                            // Comparing against the exact formatted text stops the same warning
                            // from being repeated. A different warning type, or a changed friend
                            // name, does produce a new message.
                            if (chats[0].Type != MessageType.Info || chats[0].Message != message)
                            {
                                ChatMessage msg = new ChatMessage
                                {
                                    IsSender = true,
                                    Message = message,
                                    UserId = users.UserId,
                                    GroupId = string.Empty,
                                    Type = MessageType.Info,
                                    FriendId = users.FriendId,
                                    TimeTicks = DateTime.UtcNow.Ticks
                                };

                                // The shared connection is passed so the save runs on the same
                                // connection as the lookups above.
                                result = (await MessagesDb.SaveMessage(msg, true, true, false, database).ConfigureAwait(false)) && !database.HasError;
                            }
                        }
                    }
                }
            }

            return result;
        }

        #endregion

        /// <summary>
        /// Blocking wrapper for callers that cannot await; it runs GetFriends through
        /// AsyncHelper.RunSync and takes the same arguments.
        /// </summary>
        internal static List<DetailedProfile> GetFriendsSync(string userId, bool withGroups, bool withDetails, bool onlyConfirmed)
        {
            return AsyncHelper.RunSync(() => GetFriends(userId, withGroups, withDetails, onlyConfirmed));
        }

        /// <summary>
        /// Returns the friend row as a ShortProfile, or null when the connection has an error or
        /// the query returns zero rows or more than one. Only a connection created here is
        /// disposed.
        /// </summary>
        internal static async Task<ShortProfile> GetFriendProfile(string userId, string friendId, SqliteDatabase database = null)
        {
            ShortProfile result = null;
            bool mustDispose = false;
            if (database == null)
            {
                mustDispose = true;
                database = new SqliteDatabase();
            }
            if (!database.HasError)
            {
                List<ShortProfile> friends = await database.SelectAsync<ShortProfile>("FRIENDS", new HashSet<string> { "FRIENDID AS ID", "NAME", "CUSTOMNAME", "PICTURE", "STATUS", "IFOLLOWING", "CANGETLOCATION", "ALLOWEDMELOCATION", "COVERIMAGE", ISGROUP, "BROADCAST" },
                    new Dictionary<string, object>
                    {
                        { "ID", userId },
                        { "FRIENDID", friendId }
                    })
                    .ConfigureAwait(false);

                if (!database.HasError && friends?.Count == 1)
                {
                    result = friends[0];
                }
            }
            if (mustDispose)
            {
                database.Dispose();
            }

            return result;
        }

        /// <summary>
        /// Stores the given ticks as LASTONLINE for the pair; GetLastOnline and the friend lists
        /// read this value.
        /// </summary>
        internal static async Task SetLastOnline(string userId, string friendId, long ticks)
        {
            using (SqliteDatabase database = new SqliteDatabase())
            {
                await database.UpdateAsync("FRIENDS", new Dictionary<string, object> { { "LASTONLINE", ticks } },
                    new Dictionary<string, object>
                    {
                        { "ID", userId },
                        { "FRIENDID", friendId }
                    })
                    .ConfigureAwait(false);
            }
        }

        /// <summary>
        /// Returns the stored LASTONLINE ticks, or 0 when the connection reports an error before
        /// the query. Only a connection created here is disposed.
        /// </summary>
        internal static async Task<long> GetLastOnline(string userId, string friendId, SqliteDatabase database = null)
        {
            long ticks = 0;
            bool mustDispose = false;
            if (database == null)
            {
                mustDispose = true;
                database = new SqliteDatabase();
            }
            if (!database.HasError)
            {
                ticks = await database.ExecuteScalarAsync<long>("FRIENDS", "LASTONLINE",
                    new Dictionary<string, object>
                    {
                        { "ID", userId },
                        { "FRIENDID", friendId }
                    })
                    .ConfigureAwait(false);
            }
            if (mustDispose)
            {
                database.Dispose();
            }

            return ticks;
        }

        /// <summary>
        /// Builds full profiles for every friend row of userId, ordered by display name like
        /// GetFriendsOverview. Columns are chosen by the flags: without withDetails, Details and
        /// CoverImage are left unset; without withGroups, IsGroup and Broadcast are not selected
        /// and group rows are filtered out.
        /// </summary>
        internal static async Task<List<DetailedProfile>> GetFriends(string userId, bool withGroups, bool withDetails, bool onlyConfirmed)
        {
            List<DetailedProfile> result = new List<DetailedProfile>();
            using (SqliteDatabase database = new SqliteDatabase())
            {
                // A HashSet of column names, so adding a column twice has no effect.
                HashSet<string> columns = new HashSet<string> { "FRIENDID AS ID", "NAME", "CUSTOMNAME", "PICTURE", "STATUS", "IFOLLOWING", "LASTONLINE", "CANGETLOCATION", "ALLOWEDMELOCATION" };
                if (withDetails)
                {
                    columns.Add("DETAILS");
                    columns.Add("COVERIMAGE");
                }
                if (withGroups)
                {
                    columns.Add("BROADCAST");
                    columns.Add(ISGROUP);
                }

                Dictionary<string, object> queryParams = new Dictionary<string, object>
                {
                    { "ID", userId }
                };
                if (onlyConfirmed)
                {
                    queryParams.Add("NEEDSCONFIRM", 0);
                }

                List<ObjectReader.DetailedSelect> list = await database.SelectAsync<ObjectReader.DetailedSelect>("FRIENDS", columns, queryParams, (withGroups ? string.Empty : " AND GROUPOWNER IS NULL"),
                    "CASE WHEN CUSTOMNAME IS NULL THEN NAME ELSE CUSTOMNAME END COLLATE NOCASE")
                    .ConfigureAwait(false);
                // A null list leaves the result empty; there is no HasError check here, so any
                // rows returned are used.
                if (list != null)
                {
                    foreach (ObjectReader.DetailedSelect sel in list)
                    {
                        DetailedProfile profile = new DetailedProfile
                        {
                            Id = sel.Id,
                            Name = sel.Name,
                            Status = sel.Status,
                            Picture = sel.Picture,
                            IsGroup = sel.IsGroup,
                            Broadcast = sel.Broadcast,
                            CoverImage = sel.CoverImage,
                            CustomName = sel.CustomName,
                            IFollowing = sel.IFollowing,
                            LastOnline = sel.LastOnline,
                            CanGetLocation = sel.CanGetLocation,
                            AllowedMeLocation = sel.AllowedMeLocation
                        };
                        if (withDetails)
                        {
                            // Empty or whitespace DETAILS becomes a new ProfileDetails, so when
                            // withDetails is set every profile has a non-null Details object.
                            profile.Details = string.IsNullOrWhiteSpace(sel.Details) ? new ProfileDetails() : JsonHelper.ConvertToObject<ProfileDetails>(sel.Details);
                        }
                        result.Add(profile);
                    }
                }
            }
            return result;
        }

        /// <summary>
        /// Checks whether a FRIENDS row exists for the pair. Blank ids return false at once, before
        /// any connection is opened. mustConfirmed true adds NEEDSCONFIRM 0, so pending rows then
        /// do not count. Only a connection created here is disposed.
        /// </summary>
        internal static async Task<bool> IsFriend(string userId, string friendId, bool mustConfirmed, SqliteDatabase database = null)
        {
            bool result = false;
            if (!string.IsNullOrWhiteSpace(userId) && !string.IsNullOrWhiteSpace(friendId))
            {
                bool mustDispose = false;
                if (database == null)
                {
                    mustDispose = true;
                    database = new SqliteDatabase();
                }
                if (!database.HasError)
                {
                    Dictionary<string, object> queryParams = new Dictionary<string, object>
                    {
                        { "ID", userId },
                        { "FRIENDID", friendId }
                    };

                    if (mustConfirmed)
                    {
                        queryParams.Add("NEEDSCONFIRM", 0);
                    }

                    // COUNT(*) above 0 means at least one matching row exists.
                    result = (await database.ExecuteScalarAsync<int>("FRIENDS", "COUNT(*)", queryParams).ConfigureAwait(false)) > 0;
                }
                if (mustDispose)
                {
                    database.Dispose();
                }
            }

            return result;
        }

        /// <summary>
        /// Reads CANGETLOCATION, this user's permission for the friend, as written by
        /// AllowLoactionFriend.
        /// </summary>
        internal static async Task<bool> CanGetLocation(PeerUsers users)
        {
            bool result = false;
            using (SqliteDatabase database = new SqliteDatabase())
            {
                result = await database.ExecuteScalarAsync<bool>("FRIENDS", "CANGETLOCATION",
                    new Dictionary<string, object>
                    {
                        { "ID", users.UserId },
                        { "FRIENDID", users.FriendId }
                    })
                    .ConfigureAwait(false);
            }

            return result;
        }
    }
}
