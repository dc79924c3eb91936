/*
 * Reads and writes the locally stored accounts in an SQLite database. The ACCOUNTS table holds
 * identity, tokens, profile text and status for each user ID; SETTINGS holds the current-account
 * choice and each cover image, and STATES holds saved status texts. Each method opens its own
 * SqliteDatabase in a using block, runs one or more table operations on it and, in most cases,
 * reports success from the database's HasError flag, sometimes combined with an affected-row
 * count. No state is kept between calls, so the methods need no particular call order. Profile
 * readers combine an ACCOUNTS row with lookups through SettingsDb and FriendsDb.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Threading.Tasks;
using Torrobex.Auth;
using Torrobex.Communication;
using static Torrobex.Data.ObjectReader;
using Torrobex.Json;
using Torrobex.Shared;

namespace Torrobex.Data
{
    /// <summary>
    /// Static-only helper with no fields, so calls are independent of one another apart from the
    /// data they leave in the database.
    /// </summary>
    internal class AccountsDb
    {
        /// <summary>
        /// Upserts the ACCOUNTS row keyed on ID. NAME and PICTURE are written only for a new row or
        /// when writeNameAndImage is set, so re-saving an existing account leaves its stored name
        /// and picture alone. Each upsert sets URL to "-" and TESTUSER to 0 and stamps UPDATED with
        /// the current UTC ticks.
        /// </summary>
        internal static async Task<bool> InsertOrUpdateAccount(UserInfo user, string secret, bool setLatestAccount, bool writeNameAndImage)
        {
            bool result = false;

            using (var database = new SqliteDatabase())
            {
                if (!writeNameAndImage)
                {
                    // Example: count 0 means no row yet, so writeNameAndImage becomes true and the
                    // new row gets a name and picture. Count 1 keeps it false.
                    int count = await database.ExecuteScalarAsync<int>("ACCOUNTS", "COUNT(*)", new Dictionary<string, object>() { { "ID", user.Id } }).ConfigureAwait(false);
                    writeNameAndImage = (count == 0);
                }

                var values = new Dictionary<string, object>() 
                { 
                    { "ID", user.Id }, 
                    { "EXPIRES", user.Expires }, 
                    { "SECRET", secret }, 
                    { "PROVIDER", Convert.ToInt32(user.Provider) }, 
                    { "URL", "-" },
                    { "TESTUSER", 0 },
                    { "ACCOUNTNAME", user.AccountName }, 
                    { "ACCESSTOKEN", user.AccessToken }, 
                    { "UPDATED", DateTime.UtcNow.Ticks },
                    { "REFRESHTOKEN", user.RefreshToken }, 
                    { "ACCESSTOKENSECRET", user.AccessTokenSecret }, 
                };

                if (writeNameAndImage)
                {
                    values.Add("NAME", user.Name);
                    values.Add("PICTURE", user.Picture);
                }

                await database.InsertOrUpdateAsync("ACCOUNTS", values, new Dictionary<string, object>() { { "ID", user.Id } }).ConfigureAwait(false);
                // The current-account setting is written only after the account upsert succeeded,
                // so it can never point at an account that failed to save.
                if (setLatestAccount && !database.HasError)
                {
                    // The dictionary is reused for the SETTINGS row, so it has to be cleared
                    // first; otherwise the account columns would be sent to the SETTINGS table.
                    values.Clear();
                    values.Add("STRINGVALUE", user.Id);
                    values.Add("ID", SettingsDb.GLOBALSETTINGSID);
                    values.Add("NAME", SettingsDb.CURRENTACCOUNT);
                    // The settings row is matched on both ID and NAME: the global settings ID plus
                    // the CURRENTACCOUNT key, with the user ID stored as its STRINGVALUE.
                    await database.InsertOrUpdateAsync("SETTINGS", values, new Dictionary<string, object>() { { "ID", SettingsDb.GLOBALSETTINGSID }, { "NAME", SettingsDb.CURRENTACCOUNT } }).ConfigureAwait(false);
                }

                // Covers both writes, because HasError stays set after the first failure.
                result = !database.HasError;
            }
            return result;
        }

        /// <summary>
        /// Also bumps UPDATED. The affected-row count is ignored, so an unknown ID still returns
        /// true when no database error occurs.
        /// </summary>
        internal static async Task<bool> UpdateProfileName(string id, string name)
        {
            bool result = false;
            using (var database = new SqliteDatabase())
            {
                await database.UpdateAsync("ACCOUNTS", new Dictionary<string, object>() { { "NAME", name }, { "UPDATED", DateTime.UtcNow.Ticks } }, new Dictionary<string, object>() { { "ID", id } }).ConfigureAwait(false);
                result = !database.HasError;
            }
            return result;
        }

        /// <summary>
        /// The PICTURE column takes whatever string is given, whether inline data or a URL, and
        /// UPDATED is bumped with it.
        /// </summary>
        internal static async Task<bool> UpdateProfileImage(string id, string dataOrUrl)
        {
            bool result = false;

            using (var database = new SqliteDatabase())
            {
                await database.UpdateAsync("ACCOUNTS", new Dictionary<string, object>() { { "PICTURE", dataOrUrl }, { "UPDATED", DateTime.UtcNow.Ticks } }, new Dictionary<string, object>() { { "ID", id } }).ConfigureAwait(false);
                result = !database.HasError;
            }
            return result;
        }

        /// <summary>
        /// Touches only UPDATED, which GetLastUpdated reads back.
        /// </summary>
        internal static async Task<bool> MarkAsUpdated(string id)
        {
            bool result = false;

            using (var database = new SqliteDatabase())
            {
                await database.UpdateAsync("ACCOUNTS", new Dictionary<string, object>() { { "UPDATED", DateTime.UtcNow.Ticks } }, new Dictionary<string, object>() { { "ID", id } }).ConfigureAwait(false);
                result = !database.HasError;
            }
            return result;
        }

        /// <summary>
        /// Removes each listed account. With complete set, its rows in the dependent tables go
        /// first and the ACCOUNTS row last. Once HasError is set, the remaining IDs are skipped,
        /// and the result reports that error.
        /// </summary>
        internal static async Task<bool> DeleteAccounts(HashSet<string> ids, bool complete)
        {
            bool result = false;
            using (var database = new SqliteDatabase())
            {
                Dictionary<string, object> queryParams = new Dictionary<string, object>();
                foreach (var Id in ids)
                {
                    if (!database.HasError)
                    {
                        // One parameter dictionary is reused for every ID and table, so it is
                        // reset to the single ID filter on each pass.
                        queryParams.Clear();
                        queryParams.Add("ID", Id);

                        if (complete)
                        {
                            await database.DeleteAsync("STATES", queryParams).ConfigureAwait(false);
                            await database.DeleteAsync("INVITES", queryParams).ConfigureAwait(false);
                            // The extra clause limits the delete to member rows of groups this
                            // account owns, found through its FRIENDS rows that have GROUPOWNER
                            // set. Single quotes in the ID are doubled to keep the SQL literal
                            // intact. This delete must run before the FRIENDS delete, because its
                            // subquery reads FRIENDS.
                            await database.DeleteAsync("GROUPMEMBER", queryParams, " AND GROUPID IN (SELECT FRIENDID FROM FRIENDS WHERE ID='" + Id?.Replace("'", "''") + "' AND GROUPOWNER IS NOT NULL)").ConfigureAwait(false);
                            await database.DeleteAsync("FRIENDS", queryParams).ConfigureAwait(false);
                            await database.DeleteAsync("SETTINGS", queryParams).ConfigureAwait(false);
                            await database.DeleteAsync("MESSAGES", queryParams).ConfigureAwait(false);
                            await database.DeleteAsync("USERPOSTS", queryParams).ConfigureAwait(false);
                        }
                        await database.DeleteAsync("ACCOUNTS", queryParams).ConfigureAwait(false);
                    }
                }
                result = !database.HasError;
            }
            // Vacuum runs after the using block has disposed the connection, and it runs whether
            // or not the deletes succeeded.
            DataManager.Instance.Vacuum();
            return result;
        }

        /// <summary>
        /// Stores the details as JSON in DETAILS and bumps UPDATED. It returns true only if at
        /// least one row was updated and no error occurred, so an unknown ID gives false.
        /// </summary>
        internal static async Task<bool> SetProfileDetails(string id, ProfileDetails details)
        {
            bool result = false;
            using (var database = new SqliteDatabase())
            {
                result = (await database.UpdateAsync("ACCOUNTS", new Dictionary<string, object>() { { "UPDATED", DateTime.UtcNow.Ticks }, { "DETAILS", details.ConvertToJson(false, false) } }, new Dictionary<string, object>() { { "ID", id } }).ConfigureAwait(false) > 0) && !database.HasError;
            }
            return result;
        }

        /// <summary>
        /// Validity here means a row exists whose ACCESSTOKEN equals the given password for that
        /// ID.
        /// </summary>
        internal static async Task<bool> AccountIsValid(string id, string password)
        {
            bool result = false;
            using (var database = new SqliteDatabase())
            {
                var count = await database.ExecuteScalarAsync<int>("ACCOUNTS", "COUNT(*)", new Dictionary<string, object>() { { "ID", id }, { "ACCESSTOKEN", password } }).ConfigureAwait(false);
                result = count != 0;
            }

            return result;
        }

        internal static async Task<bool> AccountExists(string id)
        {
            bool result = false;
            using (var database = new SqliteDatabase())
            {
                var count = await database.ExecuteScalarAsync<int>("ACCOUNTS", "COUNT(*)", new Dictionary<string, object>() { { "ID", id } }).ConfigureAwait(false);
                result = count != 0;
            }

            return result;
        }

        /// <summary>
        /// Never returns null. A missing row, a blank DETAILS value or a conversion that yields
        /// null all produce a fresh ProfileDetails.
        /// </summary>
        internal static async Task<ProfileDetails> GetProfileDetails(string id)
        {
            ProfileDetails result = null;
            using (var database = new SqliteDatabase())
            {
                var jsonVal = await database.ExecuteScalarAsync<string>("ACCOUNTS", "DETAILS", new Dictionary<string, object>() { { "ID", id } }).ConfigureAwait(false);
                if (!string.IsNullOrWhiteSpace(jsonVal))
                {
                    result = jsonVal.ConvertToObject<ProfileDetails>();
                }
            }

            return result ?? new ProfileDetails();
        }

        /// <summary>
        /// Synchronous counterpart of GetAccountProfileAsync. It returns null unless exactly one
        /// row matches without error, and the cover image comes from settings with an empty-string
        /// default.
        /// </summary>
        internal static UserInfo GetAccountProfile(string id)
        {
            UserInfo result = null;
            using (var database = new SqliteDatabase())
            {
                var list = database.Select<UserInfo>("ACCOUNTS", new HashSet<string>() { "ID", "NAME", "PICTURE", "ACCOUNTNAME", "PROVIDER", "ONLINE", "URL" }, new Dictionary<string, object>() { { "ID", id } });
                if (!database.HasError && list?.Count == 1)
                {
                    result = list[0];
                    result.CoverImage = SettingsDb.GetStringValue(id, string.Empty, SettingsDb.COVERIMAGE, string.Empty);
                }
            }

            return result;
        }

        /// <summary>
        /// Same columns and rules as GetAccountProfile, with the settings lookup awaited.
        /// </summary>
        internal static async Task<UserInfo> GetAccountProfileAsync(string id)
        {
            UserInfo result = null;
            using (var database = new SqliteDatabase())
            {
                var list = await database.SelectAsync<UserInfo>("ACCOUNTS", new HashSet<string>() { "ID", "NAME", "PICTURE", "ACCOUNTNAME", "PROVIDER", "ONLINE", "URL" }, new Dictionary<string, object>() { { "ID", id } }).ConfigureAwait(false);
                if (!database.HasError && list?.Count == 1)
                {
                    result = list[0];
                    result.CoverImage = await SettingsDb.GetStringValueAsync(id, string.Empty, SettingsDb.COVERIMAGE, string.Empty).ConfigureAwait(false);
                }
            }

            return result;
        }

        /// <summary>
        /// The initial true is always replaced by whatever the TESTUSER scalar query returns.
        /// </summary>
        internal static async Task<bool> IsTestUser(string id)
        {
            bool result = true;
            using (var database = new SqliteDatabase())
            {
                var res = await database.ExecuteScalarAsync<bool>("ACCOUNTS", "TESTUSER", new Dictionary<string, object>() { { "ID", id } }).ConfigureAwait(false);
                result = res;
            }

            return result;
        }

        /// <summary>
        /// Writes only the TESTUSER flag, stored as 0 or 1. It returns false when no row has that
        /// ID.
        /// </summary>
        internal static async Task<bool> SetAccountDetails(AcceptedUser user)
        {
            bool result = false;
            using (var database = new SqliteDatabase())
            {
                result = (await database.UpdateAsync("ACCOUNTS", new Dictionary<string, object>() { { "TESTUSER", Convert.ToInt32(user.TestUser) } }, new Dictionary<string, object>() { { "ID", user.Id } }).ConfigureAwait(false) > 0) && !database.HasError;
            }
            return result;
        }

        /// <summary>
        /// UPDATED holds DateTime.UtcNow.Ticks, which are 100-nanosecond intervals since 0001-01-01
        /// UTC. A larger value therefore means a later change.
        /// </summary>
        internal static async Task<long> GetLastUpdated(string id)
        {
            long result = 0L;
            using (var database = new SqliteDatabase())
            {
                var res = await database.ExecuteScalarAsync<long>("ACCOUNTS", "UPDATED", new Dictionary<string, object>() { { "ID", id } }).ConfigureAwait(false);
                result = res;
            }
            return result;
        }

        /// <summary>
        /// Joins the account with the FRIENDS row linking users.UserId to users.FriendId.
        /// IFollowing and CanGetLocation come from that friendship row, so without exactly one such
        /// row the result is null. The cover image is read with the synchronous settings call.
        /// </summary>
        internal static async Task<DetailedProfile> GetDetailedProfile(PeerUsers users)
        {
            DetailedProfile result = null;
            using (var database = new SqliteDatabase())
            {
                var list = await database.SelectAsync<AccountSelect>("ACCOUNTS A JOIN FRIENDS F ON F.ID=A.ID", new HashSet<string>() { "A.ID", "A.NAME", "A.PICTURE", "A.STATUS", "A.DETAILS", "F.IFOLLOWING", "F.CANGETLOCATION" }, new Dictionary<string, object>() { { "A.ID", users.UserId }, { "F.FRIENDID", users.FriendId } }).ConfigureAwait(false);
                if (!database.HasError && list?.Count == 1)
                {
                    // An empty DETAILS string becomes an empty ProfileDetails rather than being
                    // deserialized.
                    result = new DetailedProfile()
                    {
                        Id = list[0].Id,
                        Name = list[0].Name,
                        Status = list[0].Status,
                        Picture = list[0].Picture,
                        IFollowing = list[0].IFollowing,
                        CanGetLocation = list[0].CanGetLocation,
                        CoverImage = SettingsDb.GetStringValue(users.UserId, string.Empty, SettingsDb.COVERIMAGE, string.Empty),
                        Details = string.IsNullOrEmpty(list[0].Details) ? new ProfileDetails() : list[0].Details.ConvertToObject<ProfileDetails>()
                    };
                }
            }
            return result;
        }

        /// <summary>
        /// Builds the user's own profile from ACCOUNTS. It returns null unless exactly one row
        /// matches.
        /// </summary>
        internal static async Task<OwnProfile> GetOwnProfile(string id, bool withFriends)
        {
            OwnProfile result = null;
            using (var database = new SqliteDatabase())
            {
                var list = await database.SelectAsync<AccountSelect>("ACCOUNTS", new HashSet<string>() { "ID", "NAME", "PICTURE", "STATUS", "DETAILS" }, new Dictionary<string, object>() { { "ID", id } });
                if (!database.HasError && list?.Count == 1)
                {
                    result = new OwnProfile()
                    {
                        Id = list[0].Id,
                        Name = list[0].Name,
                        Status = list[0].Status,
                        Picture = list[0].Picture,
                        Details = string.IsNullOrEmpty(list[0].Details) ? new ProfileDetails() : list[0].Details.ConvertToObject<ProfileDetails>()
                    };
                    // The friend list is loaded only on request; otherwise Friends stays at its
                    // default.
                    if (withFriends)
                    {
                        result.Friends = await FriendsDb.GetFriends(id, true, true, true).ConfigureAwait(false);
                    }
                    result.CoverImage = await SettingsDb.GetStringValueAsync(id, string.Empty, SettingsDb.COVERIMAGE, string.Empty);
                    // ShowLastSeen defaults to true when the setting has never been stored.
                    result.ShowLastSeen = await SettingsDb.GetBoolValueAsync(id, string.Empty, SettingsDb.SHOWLASTSEEN, true);
                }
            }

            return result;
        }

        /// <summary>
        /// Lists all accounts ordered by NAME, then PROVIDER. On an error or an empty table it
        /// returns an empty list, never null.
        /// </summary>
        internal static async Task<List<UserInfo>> GetAccounts()
        {
            var result = new List<UserInfo>();

            using (var database = new SqliteDatabase())
            {
                var list = await database.SelectAsync<UserInfo>("ACCOUNTS", new HashSet<string>() { "ID", "NAME", "ACCOUNTNAME", "PICTURE", "PROVIDER", "ONLINE", "URL" }, null, string.Empty, "NAME, PROVIDER").ConfigureAwait(false);
                if (!database.HasError && list?.Count > 0)
                {
                    foreach (var acc in list)
                    {
                        // Cover images are looked up one account at a time, with the synchronous
                        // settings call.
                        acc.CoverImage = SettingsDb.GetStringValue(acc.Id, string.Empty, SettingsDb.COVERIMAGE, string.Empty);
                        result.Add(acc);
                    }
                }
            }

            return result;
        }

        /// <summary>
        /// ONLINE is compared with 1, matching how SetOnlineState stores its bool.
        /// </summary>
        internal static async Task<bool> IsAccountOnline(string id)
        {
            bool result = false;
            using (var database = new SqliteDatabase())
            {
                var count = await database.ExecuteScalarAsync<int>("ACCOUNTS", "COUNT(*)", new Dictionary<string, object>() { { "ID", id }, { "ONLINE", 1 } }).ConfigureAwait(false);
                result = count > 0;
            }
            return result;
        }

        /// <summary>
        /// SECRET holds the secret passed to InsertOrUpdateAccount. The method counts rows whose
        /// SECRET differs from deviceId, with single quotes in deviceId doubled for the SQL
        /// literal. A database error yields false.
        /// </summary>
        internal static bool HasAccountsFromOtherDevice(string deviceId)
        {
            bool result = false;
            using (var database = new SqliteDatabase())
            {
                var count = database.ExecuteScalar<int>("ACCOUNTS", "COUNT(*)", null, " WHERE SECRET<>'" + deviceId?.Replace("'", "''") + "'");
                result = !database.HasError && count > 0;
            }
            return result;
        }

        /// <summary>
        /// Returns online accounts keyed by ID, keeping only those whose SECRET matches deviceId
        /// unless Globals.IsFakeDB or Globals.IgnoreSecurity is set.
        /// </summary>
        internal static async Task<Dictionary<string, ShortProfile>> GetOnlineAccounts(string deviceId)
        {
            var result = new Dictionary<string, ShortProfile>();

            using (var database = new SqliteDatabase())
            {
                var list = await database.SelectAsync<UserInfo>("ACCOUNTS", new HashSet<string>() { "ID", "NAME", "PICTURE", "SECRET" }, new Dictionary<string, object>() { { "ONLINE", 1 } }).ConfigureAwait(false);
                if (!database.HasError && list?.Count > 0)
                {
                    foreach (var acc in list)
                    {
                        if (acc.Secret == deviceId || Globals.IsFakeDB || Globals.IgnoreSecurity)
                        {
                            // TryAdd keeps the first profile if an ID appears twice.
                            result.TryAdd(acc.Id, new ShortProfile() { Id = acc.Id, Name = acc.Name, Picture = acc.Picture });
                        }
                    }
                }
            }
            return result;
        }

        /// <summary>
        /// Unlike the profile readers, this loads the token and secret columns. It returns null
        /// unless exactly one row matches.
        /// </summary>
        internal static async Task<UserInfo> GetCompleteAccount(string id)
        {
            UserInfo result = null;

            using (var database = new SqliteDatabase())
            {
                var list = await database.SelectAsync<UserInfo>("ACCOUNTS", new HashSet<string>() { "ID", "NAME", "PICTURE", "EXPIRES", "ACCOUNTNAME", "ACCESSTOKEN", "REFRESHTOKEN", "PROVIDER", "ACCESSTOKENSECRET", "SECRET" }, new Dictionary<string, object>() { { "ID", id } }).ConfigureAwait(false);
                if (!database.HasError && list?.Count == 1)
                {
                    result = list[0];
                }
            }
            return result;
        }

        /// <summary>
        /// Loads every account with its tokens, using no filter and no ordering. A null select
        /// result becomes an empty list.
        /// </summary>
        internal static async Task<List<UserInfo>> GetCompleteAccounts()
        {
            List<UserInfo> result = null;
            using (var database = new SqliteDatabase())
            {
                var list = await database.SelectAsync<UserInfo>("ACCOUNTS", new HashSet<string>() { "ID", "NAME", "PICTURE", "EXPIRES", "ACCOUNTNAME", "ACCESSTOKEN", "REFRESHTOKEN", "PROVIDER", "ACCESSTOKENSECRET", "SECRET" }).ConfigureAwait(false);
                result = list;
            }
            return result ?? new List<UserInfo>();
        }

        /// <summary>
        /// Saves a new status text in STATES under a fresh GUID in "N" format (32 hex digits, no
        /// hyphens). Only if that insert succeeds does it make the text the account's current
        /// STATUS, and both steps must succeed for true.
        /// </summary>
        internal static async Task<bool> InsertNewState(string userId, string state)
        {
            bool result = false;

            using (var database = new SqliteDatabase())
            {
                var values = new Dictionary<string, object>() { { "ID", userId }, { "STATUS", state }, { "STATEID", Guid.NewGuid().ToString("N") } };
                result = (await database.InsertAsync("STATES", values).ConfigureAwait(false) > 0) && !database.HasError;
                if (result)
                {
                    values.Clear();
                    values.Add("STATUS", state);
                    values.Add("UPDATED", DateTime.UtcNow.Ticks);
                    result = (await database.UpdateAsync("ACCOUNTS", values, new Dictionary<string, object>() { { "ID", userId } }).ConfigureAwait(false) > 0) && !database.HasError;
                }
            }
            return result;
        }

        /// <summary>
        /// Changes only the current STATUS and UPDATED; no STATES row is added.
        /// </summary>
        internal static async Task<bool> UpdateState(string userId, string state)
        {
            bool result = false;

            using (var database = new SqliteDatabase())
            {
                result = (await database.UpdateAsync("ACCOUNTS", new Dictionary<string, object>() { { "STATUS", state }, { "UPDATED", DateTime.UtcNow.Ticks } }, new Dictionary<string, object>() { { "ID", userId } }).ConfigureAwait(false) > 0) && !database.HasError;
            }
            return result;
        }
        
        /// <summary>
        /// Returns the saved states for the user together with the current status text. The list is
        /// empty when nothing is found or an error occurs.
        /// </summary>
        internal static async Task<(List<UserState>, string)> GetUserStates(string userId)
        {
            (List<UserState> states, string currentState) result = (new List<UserState>(), string.Empty);

            using (var database = new SqliteDatabase())
            {
                var list = await database.SelectAsync<UserState>("STATES", new HashSet<string>() { "STATEID", "STATUS" }, new Dictionary<string, object>() { { "ID", userId } }).ConfigureAwait(false);
                if (!database.HasError && list?.Count > 0)
                {
                    result.states.AddRange(list);
                }
                // The current status is read even if the states query found nothing.
                string status = await database.ExecuteScalarAsync<string>("ACCOUNTS", "STATUS", new Dictionary<string, object>() { { "ID", userId } }).ConfigureAwait(false);
                result.currentState = status;
            }
            return result;
        }

        /// <summary>
        /// The whole list is passed as the STATEID filter value in a single delete call.
        /// </summary>
        internal static async Task<bool> DeleteUserStates(List<string> states)
        {
            bool result = false;
            using (var database = new SqliteDatabase())
            {
                await database.DeleteAsync("STATES", new Dictionary<string, object>() { { "STATEID", states } }).ConfigureAwait(false);
                result = !database.HasError;
            }
            return result;
        }

        /// <summary>
        /// A null filter counts every row in ACCOUNTS.
        /// </summary>
        internal static async Task<int> GetAccountCount()
        {
            int result = 0;
            using (var database = new SqliteDatabase())
            {
                int count = await database.ExecuteScalarAsync<int>("ACCOUNTS", "COUNT(*)", null).ConfigureAwait(false);
                result = count;
            }
            return result;
        }

        /// <summary>
        /// Stores the flag in ONLINE. It returns false when no row has that ID.
        /// </summary>
        internal static async Task<bool> SetOnlineState(string id, bool isOnline)
        {
            bool result = false;
            using (var database = new SqliteDatabase())
            {
                result = (await database.UpdateAsync("ACCOUNTS", new Dictionary<string, object>() { { "ONLINE", isOnline } }, new Dictionary<string, object>() { { "ID", id } }).ConfigureAwait(false) > 0) && !database.HasError;
            }
            return result;
        }

        /// <summary>
        /// Returns ID, name, picture and status plus the cover image from settings. It returns null
        /// unless exactly one row matches.
        /// </summary>
        internal static async Task<ShortProfile> GetShortProfile(string id)
        {
            ShortProfile result = null;
            using (var database = new SqliteDatabase())
            {
                var list = await database.SelectAsync<ShortProfile>("ACCOUNTS", new HashSet<string> { "ID", "NAME", "PICTURE", "STATUS" }, new Dictionary<string, object> { { "ID", id } }).ConfigureAwait(false);
                if (!database.HasError && list?.Count == 1)
                {
                    result = list[0];
                    result.CoverImage = await SettingsDb.GetStringValueAsync(id, string.Empty, SettingsDb.COVERIMAGE, string.Empty).ConfigureAwait(false);
                }
            }
            return result;
        }
    }
}
