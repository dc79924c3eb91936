/*
 * Reads and updates rows of the ACCOUNTS and FRIENDS tables through SqliteDatabase helpers. The
 * two lookups each open and dispose their own database and return the ROWID matched by the given
 * ids. The timestamp update instead works on a database the caller supplies and leaves it open.
 */
using Torrobex;
using System;
using System.Collections.Generic;
using System.Threading.Tasks;

namespace Torrobex.Data
{
    class IDsMaxDb
    {

        #region Select

        internal static async Task SetLastMessage(SqliteDatabase database, string columnname, string userId, string friendId, long timeTicks)
        {
            Dictionary<string, object> vals = new Dictionary<string, object>();
            Dictionary<string, object> whereArgs = new Dictionary<string, object>();

            vals.Add(columnname, timeTicks);
            
            whereArgs.Add("ID", userId);
            whereArgs.Add("FRIENDID", friendId);

            // The clause appended after the ID and FRIENDID match applies the update only when the
            // stored value is below timeTicks, so the column only moves forward. For example, a
            // stored 500 with timeTicks 300 stays 500. Double quotes inside the column name are
            // doubled so it stays one quoted identifier.
            await database.UpdateAsync("FRIENDS", vals, whereArgs, $" AND \"{columnname.Replace("\"", "\"\"")}\"<{timeTicks}").ConfigureAwait(false);

        }
        /// <summary>
        /// Retrieves the row id of the account record that matches the specified id.
        /// </summary>
        /// <param name="userId">The user account id</param>
        /// <returns>The row id</returns>
        internal static async Task<int> GetAccountId(string userId)
        {
            int accountID = 0;

            // A new database is opened for this one lookup and disposed when the using block ends.
            using (SqliteDatabase database = new SqliteDatabase())
            {
                int value = await database.ExecuteScalarAsync<int>(
                   "ACCOUNTS", 
                   "ROWID",
                   new Dictionary<string, object>()
                   {
                       { "ID", userId }
                   }, 
                   "").ConfigureAwait(false); //no conditional statement
                accountID = value;

          
            }
            return accountID;
        }

        internal static async Task<int> GetFriendId(string userId, string friendId )
        {
            int friendsID = 0;

            // Ids that are null, empty or whitespace skip the query and return 0 without opening a
            // database.
            if (!string.IsNullOrWhiteSpace(userId) && !string.IsNullOrWhiteSpace(friendId))
            {
                using (SqliteDatabase database = new SqliteDatabase())
                {
                    int value = await database.ExecuteScalarAsync<int>(
                       "FRIENDS",

                       "ROWID",

                       new Dictionary<string, object>()
                       {
                                { "ID", userId },
                                { "FRIENDID", friendId },
                       },

                       "").ConfigureAwait(false); //no conditional statement
                    friendsID = value;


                }
            }
            return friendsID;
        }
        #endregion Select
    }

}
