/*
 * Reads and writes chat messages in a local SQLite store through SqliteDatabase. It works on the
 * MESSAGES table, on MESSAGESBROAD (which listing queries read) and on FRIENDS, which holds one
 * row per contact or group with bookkeeping columns such as LASTMESSAGE and LASTREADED. Most
 * methods open their own SqliteDatabase in a using block, run one query and map the rows into view
 * or transfer objects. Each query is built from an equality-filter dictionary plus a raw SQL
 * fragment for conditions the dictionary cannot express, such as IS NULL, ranges or GROUP BY. A
 * single message is identified by owner ID, FRIENDID, TIMETICKS, TYPE, ISSENDER and either its
 * GROUPID or GROUPID IS NULL. SaveMessage, MarkMessagesAsReaded and SetLastRead can reuse a
 * connection the caller already holds, and they dispose only a connection they opened themselves.
 */
using Torrobex.Communication;
using System;
using System.Collections.Generic;
using System.Linq;
using System.Threading.Tasks;
using Torrobex.Json;
using Torrobex.Shared;

namespace Torrobex.Data
{
  internal class MessagesDb
  {
    /// <summary>
    /// The two call types. GetChats and GetChatMessages exclude these with NOT IN when the call log
    /// is hidden.
    /// </summary>
    private static readonly List<int> CALLS = new List<int>{(int)MessageType.AudioCall, (int)MessageType.VideoCall};
    /// <summary>
    /// User-content types without calls and without Announcement. The outgoing-message queries
    /// (GetUnsyncedMessages, GetOwnMessages) filter on this list, so they never return
    /// announcements or calls.
    /// </summary>
    private static readonly List<int> CALLFILTERWOA = new List<int>{(int)MessageType.Text, (int)MessageType.Picture, (int)MessageType.Location, (int)MessageType.Audio, (int)MessageType.Video, (int)MessageType.File};
    /// <summary>
    /// The same content types plus Announcement. It drives unread counts, notifications and
    /// last-received ticks. In DeleteChats with deleteCalls false it limits deletion to these
    /// types, so call entries are kept.
    /// </summary>
    private static readonly List<int> CALLFILTER = new List<int>{(int)MessageType.Text, (int)MessageType.Picture, (int)MessageType.Location, (int)MessageType.Audio, (int)MessageType.Video, (int)MessageType.File, (int)MessageType.Announcement};

    /// <summary>
    /// Returns the largest TIMETICKS in MESSAGESBROAD that matches the equality filter and the
    /// extra SQL fragment, or 0. The aggregate is aliased to VALUE so it maps onto
    /// MaxLongValueSelect.Value.
    /// </summary>
    private static async Task<long> GetMaxLongValue(SqliteDatabase database, Dictionary<string, Object> queryParams, String extraQueryParams)
    {
      long result = 0;
      var list = await database.SelectAsync<ObjectReader.MaxLongValueSelect>("MESSAGESBROAD", new HashSet<string>{ "MAX(TIMETICKS) AS VALUE" }, queryParams, extraQueryParams).ConfigureAwait(false);
      // A null list (failed query) and any row count other than one both leave the result at 0, so
      // callers treat errors the same as having no messages.
      if (list?.Count == 1)
      {
        result = list[0].Value;
      }
      return result;
    }

    /// <summary>
    /// Computes the newest incoming tick for one direct chat or one group. It takes the larger of
    /// two values: the newest stored incoming content or announcement message, and the LASTMESSAGE
    /// marker kept in FRIENDS. The marker covers messages that were deleted. Example: the newest
    /// stored incoming message is at 500 and LASTMESSAGE is 800 after a chat was cleared, so the
    /// result is 800.
    /// </summary>
    private static async Task<long> GetLastReceivedMessage(SqliteDatabase database, String userId, String friendId, String groupId)
    {
      String extraQueryParams = String.Empty;

      // FRIENDID stays in the filter even for a group, so the group figure counts only what this
      // friend sent in that group. ISSENDER 0 limits the query to received messages.
      Dictionary<String, Object> queryParams = new Dictionary<String, Object>{{"ID", userId}, {"FRIENDID", friendId}, {"TYPE", CALLFILTER}, {"ISSENDER", 0}};

      if (!String.IsNullOrWhiteSpace(groupId))
      {
        queryParams.Add("GROUPID", groupId);
      }
      else
      {
        // Without this fragment a direct-chat query would also match this friend's group rows,
        // because a missing GROUPID key adds no condition.
        extraQueryParams = " AND GROUPID IS NULL";
      }

      var maxMessage = await GetMaxLongValue(database, queryParams, extraQueryParams).ConfigureAwait(false);
      // Groups are stored as FRIENDS rows whose FRIENDID is the group ID. The marker is therefore
      // looked up by group ID for groups and by friend ID for direct chats.
      var maxMessageSend = await database.ExecuteScalarAsync<long>("FRIENDS", "LASTMESSAGE", new Dictionary<string, Object>{ {"ID", userId}, {"FRIENDID", String.IsNullOrWhiteSpace(groupId) ? friendId : groupId} }).ConfigureAwait(false);
      return Math.Max(maxMessage, maxMessageSend);
    }

    /// <summary>
    /// True when the user owns at least one MESSAGES row of any type, calls included.
    /// </summary>
    internal static async Task<bool> HasChats(String userId)
    {
      bool result = false;
      using(SqliteDatabase database = new SqliteDatabase())
      {
        var count = await database.ExecuteScalarAsync<int>("MESSAGES", "COUNT(*)", new Dictionary<String, Object>{ {"ID", userId} }).ConfigureAwait(false);
        result = count > 0;
      }
      return result;
    }

    /// <summary>
    /// Counts incoming messages whose READED is still 0; marking a message read stores a tick value
    /// there. Calls are excluded. A null, empty or whitespace userId drops the ID filter, so the
    /// count covers every user in the store.
    /// </summary>
    internal static async Task<int> GetUnreadedMessagesForBadge(String userId = "")
    {
      int result = 0;
      using (SqliteDatabase database = new SqliteDatabase())
      {
        Dictionary<String, Object> queryParams = new Dictionary<String, Object>{ {"READED", 0}, {"ISSENDER", 0}, {"TYPE", CALLFILTER} };

        if(!String.IsNullOrWhiteSpace(userId))
        {
          queryParams.Add("ID", userId);
        }

        var count = await database.ExecuteScalarAsync<int>("MESSAGES", "COUNT(*)", queryParams).ConfigureAwait(false);
        result = count;
      }
      return result;
    }

    /// <summary>
    /// Builds the chat list in two passes. Subquery D groups the user's messages by conversation
    /// key (group ID if present, otherwise friend ID) and keeps each conversation's newest tick.
    /// That row is joined back to MESSAGESBROAD to fetch the newest message, and then to FRIENDS
    /// for name and picture. A second query adds groups that have no messages, and the combined
    /// list is sorted newest first.
    /// </summary>
    internal static async Task<List<ChatOverview>> GetChats(String userId, bool showCallLog)
    {
      List<ChatOverview> result = new List<ChatOverview>();
      using (SqliteDatabase database = new SqliteDatabase())
      {
        // additionalWhere keeps calls out of the latest-message choice inside D.
        // additionalJoinWhere keeps them out of the UNREAD subqueries as well, so a hidden call
        // log affects both preview and count.
        var additionalWhere = String.Empty;
        var additionalJoinWhere = String.Empty;
        if (!showCallLog)
        {
          additionalWhere = additionalWhere + $" AND I.TYPE NOT IN ({SqliteDatabase.CreateCommaList(CALLS)})";
          additionalJoinWhere = additionalJoinWhere + $" AND C.TYPE NOT IN ({SqliteDatabase.CreateCommaList(CALLS)})";
        }
        // The ID is written into the SQL text as a quoted literal rather than through the filter
        // dictionary (which is null here), so single quotes are doubled to stay inside the
        // literal.
        var escapedUserId = userId?.Replace("'", "''");
        // Collects group IDs that already have a preview row, so the second query does not add
        // them again.
        HashSet<String> selectedGroups = new HashSet<String>();
        // A group message is stored once per recipient with the same text and tick. GROUP_CONCAT
        // merges their SENT and READED values into one comma list, for example copies with SENT
        // 100, 0 and 120 give "100,0,120". The UNREAD subquery counts unread incoming content and
        // announcement rows per friend for direct chats, and per group for groups.
        var list = await database.SelectAsync<ObjectReader.ChatOverviewSelect>(@$"(SELECT CASE WHEN I.GROUPID IS NULL THEN I.FRIENDID ELSE I.GROUPID END AS GROUPING, I.FRIENDID, I.GROUPID, MAX(I.TIMETICKS) AS MAXTIMETICKS FROM MESSAGESBROAD I WHERE I.ID='{escapedUserId}'{additionalWhere} GROUP BY GROUPING) D
JOIN MESSAGESBROAD M ON M.ID='{escapedUserId}' AND ((M.FRIENDID=D.FRIENDID AND M.GROUPID IS NULL) OR (M.GROUPID=D.GROUPID)) AND M.TIMETICKS=D.MAXTIMETICKS
JOIN FRIENDS F ON F.ID='{escapedUserId}' AND F.FRIENDID=COALESCE(M.GROUPID, M.FRIENDID)", new HashSet<String> { "DISTINCT F.ROWID AS CHATID", "F.FRIENDID", "F.NAME", "F.CUSTOMNAME", "F.PICTURE", "M.MESSAGE", "M.TYPE", "M.TIMETICKS", "M.ISSENDER", "M.LIFETIME", "M.GROUPID", "M.WEB", "M.BROADCAST", "GROUP_CONCAT(M.SENT) AS SENT", "GROUP_CONCAT(M.READED) AS READED", @$"
CASE WHEN M.GROUPID IS NULL THEN (SELECT COUNT(*) FROM MESSAGESBROAD C WHERE C.ID=M.ID AND C.FRIENDID=M.FRIENDID AND C.GROUPID IS NULL AND C.READED=0 AND C.ISSENDER=0{additionalJoinWhere} AND C.TYPE IN ({SqliteDatabase.CreateCommaList(CALLFILTER)})) ELSE (SELECT COUNT(*) FROM MESSAGESBROAD C WHERE C.ID=M.ID AND C.GROUPID=M.GROUPID AND C.READED=0 AND C.ISSENDER=0{additionalJoinWhere} AND C.TYPE IN ({SqliteDatabase.CreateCommaList(CALLFILTER)})) END AS UNREAD" }, null, @"
GROUP BY F.FRIENDID, F.GROUPOWNER, M.MESSAGE, M.TYPE, M.TIMETICKS, M.ISSENDER, F.NAME, F.PICTURE, UNREAD").ConfigureAwait(false);
        // On error or an empty result no message previews are added, but the group query below
        // still runs, so message-less groups can still appear.
        if (!database.HasError && list?.Count > 0)
        {
          foreach(var message in list)
          {
            // MessageId receives the FRIENDS ROWID (aliased CHATID), not a message row ID. The
            // comma lists from GROUP_CONCAT are parsed into sorted tick sets.
            result.Add(new ChatOverview(new PeerUsers{ UserId = userId, FriendId = message.FriendId}){ Web = message.Web, Name = message.Name, Type = message.Type, Id = message.FriendId, Message = message.Message, GroupId = message.GroupId, Picture = message.Picture, MessageId = message.ChatId, IsSender = message.IsSender, Lifetime = message.Lifetime, Broadcast = message.Broadcast, TimeTicks = message.TimeTicks, UnreadedCount = message.Unread, IsGroup = !String.IsNullOrWhiteSpace(message.GroupId), SentTicks = SqliteDatabase.StringToSortedSetLong(message.Sent), ReadedTicks = SqliteDatabase.StringToSortedSetLong(message.Readed)});

            if (!String.IsNullOrWhiteSpace(message.GroupId))
            {
              selectedGroups.Add(message.GroupId);
            }
          }
        }
        // FRIENDS rows with a non-null GROUPOWNER are groups. All of them are fetched so that
        // groups without any messages still get an entry.
        var list2 = await database.SelectAsync<ObjectReader.GroupsAndMemberSelect>("FRIENDS", new HashSet<String>{ "FRIENDID", "NAME", "PICTURE", "BROADCAST", "TIMETICKS" }, new Dictionary<String, Object>{ {"ID", userId} }, " AND GROUPOWNER IS NOT NULL").ConfigureAwait(false);
        if (!database.HasError && list2?.Count > 0)
        {
          foreach(var message in list2)
          {
            if (!selectedGroups.Contains(message.FriendId))
            {
              // Placeholder entry for a group with no shown messages. It has no text or unread
              // count, and its TimeTicks comes from the FRIENDS row so it sorts among the real
              // previews.
              result.Add(new ChatOverview(new PeerUsers{ UserId = userId, FriendId = message.FriendId}){IsGroup = true, Name = message.Name, Id = message.FriendId, Type = MessageType.Text, Picture = message.Picture, GroupId = message.FriendId, Broadcast = message.Broadcast, TimeTicks = message.TimeTicks});
            }
          }
        }
        // Previews and placeholders are merged into one list ordered by TimeTicks, newest first.
        result = result.OrderByDescending(c => c.TimeTicks).ToList();
      }
      return result;
    }

    /// <summary>
    /// True when a row matches the message's identity fields and also its EDITEDTICKS. An edited
    /// copy whose EditedTicks differs from the stored row therefore counts as not present.
    /// </summary>
    internal static async Task<bool> MessageExists(ChatMessage message)
    {
      bool result = false;
      using(SqliteDatabase database = new SqliteDatabase())
      {
        var extraQueryParams = String.Empty;

        // TYPE and ISSENDER are converted to integers because they are stored as numbers.
        Dictionary<String, Object> queryParams = new Dictionary<String, Object>{{"ID", message.UserId}, {"FRIENDID", message.FriendId}, {"TIMETICKS", message.TimeTicks}, {"EDITEDTICKS", message.EditedTicks}, {"TYPE", Convert.ToInt32(message.Type)}, {"ISSENDER", Convert.ToInt32(message.IsSender)}};

        if (!String.IsNullOrWhiteSpace(message.GroupId))
        {
          queryParams.Add("GROUPID", message.GroupId);
        }
        else
        {
          extraQueryParams = " AND GROUPID IS NULL";
        }

        var count = await database.ExecuteScalarAsync<int>("MESSAGES", "COUNT(*)", queryParams, extraQueryParams).ConfigureAwait(false);
        result = count > 0;
      }
      return result;
    }

    /// <summary>
    /// Inserts the message, or updates the row that already has its identity. queryParams holds the
    /// column values to write and whereParams locates an existing row. SENT and READED hold the
    /// current UTC ticks when their flags are set, and 0 otherwise; other queries read 0 as not yet
    /// sent or read. The control flag is stored in the WEB column. Returns true when the database
    /// reports no error afterwards.
    /// </summary>
    internal static async Task<bool> SaveMessage(ChatMessage message, bool readed, bool sent, bool control, SqliteDatabase database = null)
    {
      bool result = false;
      bool mustDispose = false;
      if (database == null)
      {
        mustDispose = true;
        database = new SqliteDatabase();
      }
      // If the connection is already in error, nothing is written and the method returns false.
      if (!database.HasError)
      {
        bool hasLinks = false;
        // Only text messages are scanned for links. Every other type stores HASLINKS as 0.
        if (message.Type == MessageType.Text)
        {
          var text = ConversationHelper.GetMessage(message.Message, true);
          hasLinks = (text.Links.Count > 0);
        }

        var extraQueryParams = String.Empty;

        var now = DateTime.UtcNow.Ticks;

        // The quote is stored as JSON text and read back with ConvertToObject<Quote> by the
        // loading methods.
        Dictionary<String, Object> queryParams = new Dictionary<String, Object>{{"ID", message.UserId}, {"FRIENDID", message.FriendId}, {"TIMETICKS", message.TimeTicks}, {"MESSAGE", message.Message}, {"TYPE", Convert.ToInt32(message.Type)}, {"SENT", sent ? now : 0}, {"ISSENDER", Convert.ToInt32(message.IsSender)}, {"LIFETIME", message.Lifetime}, {"ALLOWSHARE", Convert.ToInt32(message.AllowShare)}, {"READED", readed ? now : 0}, {"COUNT", message.Count}, {"PART", message.Part}, {"BROADCAST", Convert.ToInt32(message.Broadcast)}, {"HASLINKS", Convert.ToInt32(hasLinks)}, {"WEB", Convert.ToInt32(control)}, {"FORWARDED", Convert.ToInt32(message.Forwarded)}, {"QUOTE", JsonHelper.ConvertToJson(message.Quote)}, {"EDITEDTICKS", message.EditedTicks}};

        if (!String.IsNullOrWhiteSpace(message.GroupId))
        {
          queryParams.Add("GROUPID", message.GroupId);
        }

        // The lookup accepts the message's own type or Announcement. A stored announcement with
        // the same owner, friend, tick and sender flag is matched and overwritten too.
        Dictionary<String, Object> whereParams = new Dictionary<String, Object>{{"ID", message.UserId}, {"FRIENDID", message.FriendId}, {"TIMETICKS", message.TimeTicks}, {"TYPE", new List<int>{Convert.ToInt32(message.Type), Convert.ToInt32(MessageType.Announcement)}}, {"ISSENDER", Convert.ToInt32(message.IsSender)}};

        if (!String.IsNullOrWhiteSpace(message.GroupId))
        {
          whereParams.Add("GROUPID", message.GroupId);
        }
        else
        {
          // For direct messages the IS NULL fragment keeps the lookup away from group rows that
          // share the same friend and tick.
          extraQueryParams = " AND GROUPID IS NULL";
        }

        await database.InsertOrUpdateAsync("MESSAGES", queryParams, whereParams, extraQueryParams).ConfigureAwait(false);
        result = !database.HasError;
      }
      // A connection passed in by the caller stays open for the caller's later steps.
      if(mustDispose)
      {
        database.Dispose();
      }
      return result;
    }

    /// <summary>
    /// Returns every message with a nonzero LIFETIME across all users. When
    /// Globals.DeleteOwnLifetime is false, only incoming messages are returned. Pass 0 reads direct
    /// rows grouped by FRIENDID. Pass 1 reads group rows grouped by GROUPID, which collapses the
    /// per-recipient copies of one group message into a single entry with concatenated SENT and
    /// READED.
    /// </summary>
    internal static async Task<List<ChatOverview>> GetLifetimeMessages()
    {
      List<ChatOverview> result = new List<ChatOverview>();
      using (SqliteDatabase database = new SqliteDatabase())
      {
        HashSet<String> fields = new HashSet<String>{ "ROWID AS MESSAGEID", "ID", "FRIENDID", "GROUPID", "ISSENDER", "TYPE", "MESSAGE", "TIMETICKS", "LIFETIME", "GROUP_CONCAT(SENT) AS SENT", "GROUP_CONCAT(READED) AS READED"};
        string isSender = Globals.DeleteOwnLifetime ? String.Empty : " AND ISSENDER=0";
        for(int i = 0; i < 2; i++)
        {
          var id = i == 0 ? "FRIENDID" : "GROUPID";
          var isNot = i == 0 ? String.Empty : " NOT";
          // No equality filter is passed, so the fragment supplies its own WHERE clause. Only the
          // GROUP BY key and the NULL or NOT NULL test change between the two passes.
          var list = await database.SelectAsync<ObjectReader.LifetimeSelect>("MESSAGES", fields, null, " WHERE LIFETIME<>0" + isSender + " AND GROUPID IS" + isNot + " NULL GROUP BY ID, " + id + ", MESSAGE, TYPE, TIMETICKS, ISSENDER").ConfigureAwait(false);
          if (!database.HasError && list?.Count > 0)
          {
            foreach (var message in list)
            {
              result.Add(new ChatOverview(new PeerUsers{ UserId = message.Id, FriendId = message.FriendId}){Type = message.Type, Message = message.Message, GroupId = message.GroupId, IsSender = message.IsSender, Lifetime = message.Lifetime, MessageId = message.MessageId, TimeTicks = message.TimeTicks, SentTicks = SqliteDatabase.StringToSortedSetLong(message.Sent), ReadedTicks = SqliteDatabase.StringToSortedSetLong(message.Readed)});
            }
          }
        }
      }
      return result;
    }

    /// <summary>
    /// Sets READED to readedTicks on every unread incoming message in one direct chat or group. A
    /// direct chat also covers rows that carry a group ID with BROADCAST=1. With
    /// getUnreadedFriends, it first collects the distinct FRIENDIDs (for a group, the senders) that
    /// have unread messages, returns them, and updates only if there were any. Without that flag it
    /// updates unconditionally and returns an empty set.
    /// </summary>
    internal static async Task<HashSet<String>> MarkMessagesAsReaded(String userId, ShortProfile friend, bool getUnreadedFriends, long readedTicks, SqliteDatabase database = null)
    {
      HashSet<String> result = new HashSet<String>();
      bool mustDispose = false;
      if (database == null)
      {
        mustDispose = true;
        database = new SqliteDatabase();
      }
      if (!database.HasError)
      {
        // The friend's ID goes under GROUPID or FRIENDID depending on IsGroup, and the same
        // dictionary serves both the select and the update, so both see the same rows.
        var queryParams = new Dictionary<String, Object>{ { "ID", userId}, { friend.IsGroup ? "GROUPID" : "FRIENDID", friend.Id}, { "ISSENDER", 0}, { "READED", 0} };
        var extraQueryParams = friend.IsGroup ? String.Empty : " AND (GROUPID IS NULL OR BROADCAST=1)";
        if (getUnreadedFriends)
        {
          var list = await database.SelectAsync<ObjectReader.IdSelect>("MESSAGES", new HashSet<String>{ "DISTINCT FRIENDID AS ID" }, queryParams, extraQueryParams).ConfigureAwait(false);
          if(!database.HasError && list?.Count > 0)
          {
            foreach(var message in list)
            {
              result.Add(message.Id);
            }
          }
        }
        // When collection was requested and found nothing, the update is skipped because no row
        // could match.
        if (getUnreadedFriends == false || result.Count > 0)
        {
          await database.UpdateAsync("MESSAGES", new Dictionary<String, Object>{ { "READED", readedTicks } }, queryParams, extraQueryParams).ConfigureAwait(false);
        }
      }
      if(mustDispose)
      {
        database.Dispose();
      }
      return result;
    }

    /// <summary>
    /// Deletes one message by its identity. For a group the key is GROUPID with no FRIENDID, so
    /// every recipient copy is removed. After a successful delete, timeTicks is recorded through
    /// IDsMaxDb.SetLastMessage under LASTMESSAGE, the column GetLastReceivedMessage reads as a
    /// floor.
    /// </summary>
    internal static async Task<bool> DeleteMessage(String userId, String friendId, bool isGroup, long timeTicks, MessageType typeOfMessage, bool isSender)
    {
      bool result = false;
      using(SqliteDatabase database = new SqliteDatabase())
      {
        Dictionary<String, Object> queryParams = new Dictionary<String, Object>{ { "ID", userId}, { isGroup ? "GROUPID" : "FRIENDID", friendId}, { "TIMETICKS", timeTicks}, { "ISSENDER", Convert.ToInt32(isSender)}, { "TYPE", Convert.ToInt32(typeOfMessage)} };

        await database.DeleteAsync("MESSAGES", queryParams).ConfigureAwait(false);

        if(!database.HasError)
        {
          await IDsMaxDb.SetLastMessage(database, "LASTMESSAGE", userId, friendId, timeTicks).ConfigureAwait(false);
        }
        result = !database.HasError;
      }
      return result;
    }

    /// <summary>
    /// Stamps the send time on one message, but only while SENT is still 0, so an existing send
    /// time is never replaced. Returns the number of rows updated. That is 0 when the message is
    /// missing or was already stamped.
    /// </summary>
    internal static async Task<int> MarkMessageAsSent(ChatMessage message, long sentTicks)
    {
      int result = 0;
      using (SqliteDatabase database = new SqliteDatabase())
      {
        var extraQueryParams = String.Empty;

        Dictionary<String, Object> values = new Dictionary<String, Object>{{"SENT", sentTicks}};

        Dictionary<String, Object> queryParams = new Dictionary<String, Object>{ {"SENT", 0}, {"ID", message.UserId}, {"FRIENDID", message.FriendId}, {"TIMETICKS", message.TimeTicks}, {"TYPE", Convert.ToInt32(message.Type)}, {"ISSENDER", Convert.ToInt32(message.IsSender)}};

        if (!String.IsNullOrWhiteSpace(message.GroupId))
        {
          queryParams.Add("GROUPID", message.GroupId);
        }
        else
        {
          extraQueryParams = " AND GROUPID IS NULL";
        }

        var count = await database.UpdateAsync("MESSAGES", values, queryParams, extraQueryParams).ConfigureAwait(false);
        result = count;
      }
      return result;
    }

    /// <summary>
    /// Collects outgoing content messages for one peer that must be synced. A message qualifies if
    /// its tick is newer than lastTicks, or if it was never sent and is not marked WEB. Example:
    /// with lastTicks 1000, a row at 1100 is included whatever its SENT value; a row at 900 is
    /// included only when SENT=0 and WEB=0. Results are ordered by TYPE, then TIMETICKS.
    /// </summary>
    internal static async Task<List<UnsentChatMessage>> GetUnsyncedMessages(PeerUsers users, String groupId, long lastTicks)
    {
      List<UnsentChatMessage> result = new List<UnsentChatMessage>();
      using (SqliteDatabase database = new SqliteDatabase())
      {
        var extraQueryParams = $" AND (TIMETICKS>{lastTicks} OR (SENT=0 AND WEB=0))";

        Dictionary<String, Object> queryParams = new Dictionary<String, Object>{ {"ID", users.UserId}, {"FRIENDID", users.FriendId }, { "TYPE", CALLFILTERWOA }, { "ISSENDER", 1 } };

        if (!String.IsNullOrWhiteSpace(groupId))
        {
          queryParams.Add("GROUPID", groupId);
        }
        else
        {
          // Without a group, broadcast rows addressed to this friend are included alongside plain
          // direct messages.
          extraQueryParams = extraQueryParams + " AND (GROUPID IS NULL OR BROADCAST=1)";
        }

        var list = await database.SelectAsync<ObjectReader.UnsentChatMessageSelect>("MESSAGES", new HashSet<String>{ "ID AS USERID", "FRIENDID", "TIMETICKS", "MESSAGE", "TYPE", "LIFETIME", "ALLOWSHARE", "ISSENDER", "GROUPID", "COUNT", "PART", "SENT", "QUOTE", "FORWARDED", "BROADCAST", "EDITEDTICKS" }, queryParams, extraQueryParams, "TYPE, TIMETICKS").ConfigureAwait(false);
        if (!database.HasError && list?.Count > 0)
        {
          foreach(var message in list)
          {
            result.Add(new UnsentChatMessage{ Type = message.Type, Part = message.Part, Sent = message.Sent, Count = message.Count, UserId = message.UserId, Message = message.Message, GroupId = message.GroupId, FriendId = message.FriendId, Lifetime = message.Lifetime, IsSender = message.IsSender, TimeTicks = message.TimeTicks, Forwarded = message.Forwarded, Broadcast = message.Broadcast, AllowShare = message.AllowShare, EditedTicks = message.EditedTicks, Quote = JsonHelper.ConvertToObject<Quote>(message.Quote) });
          }
        }
      }
      return result;
    }

    /// <summary>
    /// Marks own outgoing messages as read by the peer at readTicks, limited to those already sent
    /// at or before that time and not yet marked. Example: readTicks 5000 updates a row with SENT
    /// 4000 but leaves rows with SENT 6000 or SENT 0 untouched. Returns the count of rows changed.
    /// </summary>
    internal static async Task<int> SetUsersMessageAsRead(PeerUsers users, long readTicks, String groupId)
    {
      int result = 0;
      using (SqliteDatabase database = new SqliteDatabase())
      {
        var extraQueryParams = $" AND SENT>0 AND SENT<={readTicks}";

        Dictionary<String, object> queryParams = new Dictionary<String, object>{{"ID", users.UserId}, {"FRIENDID", users.FriendId}, {"ISSENDER", 1}, {"READED", 0}};

        if (!String.IsNullOrWhiteSpace(groupId))
        {
          queryParams.Add("GROUPID", groupId);
        }
        else
        {
          extraQueryParams = extraQueryParams + " AND (GROUPID IS NULL OR BROADCAST=1)";
        }

        int count = await database.UpdateAsync("MESSAGES", new Dictionary<String, Object>{{"READED", readTicks}}, queryParams, extraQueryParams).ConfigureAwait(false);
        result = count;
      }
      return result;
    }

    /// <summary>
    /// Stores timeTicks in FRIENDS.LASTREADED for one contact or group row. It reuses the caller's
    /// connection when one is given.
    /// </summary>
    internal static async Task SetLastRead(String userId, String friendId, long timeTicks, SqliteDatabase database = null)
    {
      bool mustDispose = false;
      if (database == null)
      {
        mustDispose = true;
        database = new SqliteDatabase();
      }
      if (!database.HasError)
      {
        await database.UpdateAsync("FRIENDS", new Dictionary<String, Object>{{"LASTREADED", timeTicks}}, new Dictionary<String, Object>{{"ID", userId}, {"FRIENDID", friendId}}).ConfigureAwait(false);
      }
      if(mustDispose)
      {
        database.Dispose();
      }
    }

    /// <summary>
    /// Reads LASTREADED for the direct chat (GROUPOWNER IS NULL) and for each listed group
    /// (GROUPOWNER IS NOT NULL). The entry without GroupId stands for the direct chat.
    /// </summary>
    internal static async Task<HashSet<RtcTimeSync>> GetLastMessageReaded(PeerUsers users, HashSet<String> groupIds)
    {
      HashSet<RtcTimeSync> result = new HashSet<RtcTimeSync>();
      using (SqliteDatabase database = new SqliteDatabase())
      {
        Dictionary<String, Object> queryParams = new Dictionary<String, Object>{{"ID", users.UserId}, {"FRIENDID", users.FriendId}};
        long lastTicks = await database.ExecuteScalarAsync<long>("FRIENDS", "LASTREADED", queryParams, " AND GROUPOWNER IS NULL").ConfigureAwait(false);
        result.Add(new RtcTimeSync{LastTicks = lastTicks});

        foreach(var groupId in groupIds)
        {
          // The same filter dictionary is reused. Only FRIENDID is swapped to the group ID on each
          // loop pass.
          queryParams["FRIENDID"] = groupId;
          lastTicks = await database.ExecuteScalarAsync<long>("FRIENDS", "LASTREADED", queryParams, " AND GROUPOWNER IS NOT NULL").ConfigureAwait(false);
          result.Add(new RtcTimeSync{GroupId = groupId, LastTicks = lastTicks});
        }
      }
      return result;
    }

    /// <summary>
    /// Same shape as GetLastMessageReaded, but each value comes from the private
    /// GetLastReceivedMessage. Passing String.Empty selects its direct-chat branch.
    /// </summary>
    internal static async Task<HashSet<RtcTimeSync>> GetLastReceivedMessage(PeerUsers users, HashSet<String> groupIds)
    {
      HashSet<RtcTimeSync> result = new HashSet<RtcTimeSync>();
      using (SqliteDatabase database = new SqliteDatabase())
      {
        var lastTicks = await GetLastReceivedMessage(database, users.UserId, users.FriendId, String.Empty).ConfigureAwait(false);
        result.Add(new RtcTimeSync{LastTicks = lastTicks});

        foreach(var groupId in groupIds)
        {
          lastTicks = await GetLastReceivedMessage(database, users.UserId, users.FriendId, groupId).ConfigureAwait(false);
          result.Add(new RtcTimeSync{GroupId = groupId, LastTicks = lastTicks});
        }
      }
      return result;
    }

    /// <summary>
    /// Loads one stored message described by a peer's request, for resending. For groups, FRIENDID
    /// picks the copy addressed to this peer. Returns null unless exactly one row matches,
    /// including on error.
    /// </summary>
    internal static async Task<ChatMessage> GetMessageToSend(PeerUsers users, RtcMessageRequest request)
    {
      ChatMessage result = null;
      using (SqliteDatabase database = new SqliteDatabase())
      {
        var extraQueryParams = String.Empty;

        Dictionary<String, Object> queryParams = new Dictionary<String, Object>{{"ID", users.UserId}, {"FRIENDID", users.FriendId}, {"TIMETICKS", request.TimeTicks}, {"ISSENDER", Convert.ToInt32(request.IsSender)}, {"TYPE", Convert.ToInt32(request.Type)}};

        if (!String.IsNullOrWhiteSpace(request.GroupId))
        {
          queryParams.Add("GROUPID", request.GroupId);
        }
        else
        {
          extraQueryParams = " AND GROUPID IS NULL";
        }

        var list = await database.SelectAsync<ObjectReader.UnsentChatMessageSelect>("MESSAGES", new HashSet<String>{ "ID AS USERID", "FRIENDID", "TIMETICKS", "MESSAGE", "TYPE", "LIFETIME", "ALLOWSHARE", "ISSENDER", "GROUPID", "COUNT", "PART", "FORWARDED", "BROADCAST", "QUOTE", "EDITEDTICKS" }, queryParams, extraQueryParams).ConfigureAwait(false);
        if (!database.HasError && list?.Count == 1)
        {
          var message = list[0];
          result = new ChatMessage{ Type = message.Type, Part = message.Part, Count = message.Count, UserId = message.UserId, Message = message.Message, GroupId = message.GroupId, FriendId = message.FriendId, Lifetime = message.Lifetime, IsSender = message.IsSender, TimeTicks = message.TimeTicks, Forwarded = message.Forwarded, Broadcast = message.Broadcast, AllowShare = message.AllowShare, EditedTicks = message.EditedTicks, Quote = JsonHelper.ConvertToObject<Quote>(message.Quote) };
        }
      }
      return result;
    }

    /// <summary>
    /// Loads one conversation newest first, with optional paging. It first builds a map of sender
    /// profiles: just the friend for a direct chat, or every member for a group. If asked, it marks
    /// incoming messages read before querying, so the returned rows already carry the new READED
    /// values. Group rows are collapsed per message with GROUP BY, and their SENT and READED values
    /// are concatenated.
    /// </summary>
    internal static async Task<List<DetailChat>> GetChatMessages(ShortProfile user, ShortProfile friend, bool showCallLog, bool markAsReaded, int limit = 0, int offset = 0)
    {
      List<DetailChat> result = new List<DetailChat>();
      using (SqliteDatabase database = new SqliteDatabase())
      {
        Dictionary<String, ShortProfile> profiles = new Dictionary<String, ShortProfile>();
        if (!friend.IsGroup)
        {
          profiles.Add(friend.Id, friend);
        }
        else
        {
          var members = await GroupsDb.GetGroupMembersProfiles(user.Id, friend.Id, database).ConfigureAwait(false);
          foreach (var member in members)
          {
            profiles.Add(member.Id, member);
          }
        }
        if (markAsReaded)
        {
          await MarkMessagesAsReaded(user.Id, friend, false, DateTime.UtcNow.Ticks, database).ConfigureAwait(false);
        }

        Dictionary<String, Object> queryParams = new Dictionary<String, Object>{{"M.ID", user.Id}, {friend.IsGroup ? "M.GROUPID" : "M.FRIENDID", friend.Id}};

        var extraQueryParams = friend.IsGroup ? String.Empty : " AND M.GROUPID IS NULL";
        if (!showCallLog)
        {
          extraQueryParams = extraQueryParams + $" AND M.TYPE NOT IN ({SqliteDatabase.CreateCommaList(CALLS)})";
        }

        var orderParams = String.Empty;
        // A limit of 0 means no LIMIT clause, and an offset of 0 adds no OFFSET. Both fragments
        // are appended after the ORDER BY text.
        if (limit != 0)
        {
          orderParams = orderParams + $" LIMIT {limit}";
        }
        if (offset != 0)
        {
          orderParams = orderParams + $" OFFSET {offset}";
        }

        HashSet<String> fields = new HashSet<String>{ "M.ROWID AS ID", "M.TIMETICKS", "M.MESSAGE", "M.ISSENDER", "M.TYPE", "M.LIFETIME", "M.ALLOWSHARE", "M.FRIENDID", "M.COUNT", "M.PART", "M.FORWARDED", "M.WEB", "M.QUOTE", "M.EDITEDTICKS", friend.IsGroup ? "GROUP_CONCAT(M.SENT) AS SENT" : "M.SENT", friend.IsGroup ? "GROUP_CONCAT(M.READED) AS READED" : "M.READED" };

        // The GROUP BY is added only for groups. That is why the SENT and READED fields above
        // switch to GROUP_CONCAT only when IsGroup is set.
        if (friend.IsGroup)
        {
          extraQueryParams = extraQueryParams + " GROUP BY M.MESSAGE, M.TYPE, M.TIMETICKS, M.ISSENDER";
        }

        var list = await database.SelectAsync<ObjectReader.DetailsChatSelect>("MESSAGESBROAD M", fields, queryParams, extraQueryParams, "M.TIMETICKS DESC" + orderParams).ConfigureAwait(false);
        if (!database.HasError && list?.Count > 0)
        {
          var groupId = friend.IsGroup ? friend.Id : String.Empty;
          foreach(var message in list)
          {
            // Outgoing rows use the caller's own profile. An incoming row from a FRIENDID not yet
            // in the map triggers a FriendsDb lookup, and the result is cached for later rows.
            if (!message.IsSender && !profiles.ContainsKey(message.FriendId))
            {
              var f = await FriendsDb.GetFriendProfile(user.Id, message.FriendId, database);
              profiles.Add(message.FriendId, f);
            }
            result.Add(new DetailChat(message.IsSender ? user : profiles[message.FriendId], new PeerUsers{ UserId = user.Id, FriendId = message.FriendId }){ Web = message.Web, GroupId = groupId, Type = message.Type, Part = message.Part, Count = message.Count, MessageId = message.Id, Message = message.Message, IsSender = message.IsSender, Lifetime = message.Lifetime, Forwarded = message.Forwarded, TimeTicks = message.TimeTicks, AllowShare = message.AllowShare, EditedTicks = message.EditedTicks, Quote = JsonHelper.ConvertToObject<Quote>(message.Quote), SentTicks = SqliteDatabase.StringToSortedSetLong(message.Sent), ReadedTicks = SqliteDatabase.StringToSortedSetLong(message.Readed)});
          }
        }
      }
      return result;
    }

    /// <summary>
    /// Synchronously lists, for one group message, each recipient copy's SENT and READED ticks with
    /// the recipient's name. The LEFT JOIN keeps copies whose recipient has no FRIENDS row, with
    /// null names. Returns an empty list rather than null.
    /// </summary>
    internal static List<ObjectReader.ChatTimes> GetSendReadDetails(DetailChat message)
    {
      List<ObjectReader.ChatTimes> result = null;
      using (SqliteDatabase database = new SqliteDatabase())
      {
        HashSet<String> fields = new HashSet<String>{ "F.NAME", "F.CUSTOMNAME", "M.SENT", "M.READED" };

        // The message is identified through its group ID, so all per-recipient copies match.
        Dictionary<String, Object> queryParams = new Dictionary<String, Object>{{"M.ID", message.Users.UserId}, {"M.GROUPID", message.GroupId}, {"M.TIMETICKS", message.TimeTicks}, {"M.TYPE", Convert.ToInt32(message.Type)}, {"M.ISSENDER", Convert.ToInt32(message.IsSender)}};

        result = database.Select<ObjectReader.ChatTimes>("MESSAGES M LEFT JOIN FRIENDS F ON F.ID=M.ID AND F.FRIENDID=M.FRIENDID", fields, queryParams, "", "");
      }
      return result ?? new List<ObjectReader.ChatTimes>();
    }

    /// <summary>
    /// Lists gallery items (pictures, plus video, audio and files when requested) newest first. A
    /// null or whitespace friendId drops the conversation filter, so the user's media from all
    /// chats is returned. Group queries join FRIENDS to name senders and collapse recipient copies
    /// with GROUP BY.
    /// </summary>
    internal static async Task<List<GalleryItem>> GetMediaMessages(String userId, String friendId, bool isGroup, bool withFiles, bool withAudio, bool withVideo)
    {
      List<GalleryItem> result = new List<GalleryItem>();
      using (SqliteDatabase database = new SqliteDatabase())
      {
        Dictionary<String, object> queryParams = new Dictionary<String, object>{{"M.ID", userId}};
        if (isGroup)
        {
          // For groups the joined FRIENDS row must belong to the same user, so sender names come
          // from this user's contact list.
          queryParams.Add("F.ID", userId);
        }

        var extraQueryParams = String.Empty;

        if (!String.IsNullOrWhiteSpace(friendId))
        {
          queryParams.Add(isGroup ? "M.GROUPID" : "M.FRIENDID", friendId);
          if (!isGroup)
          {
            extraQueryParams = " AND M.GROUPID IS NULL";
          }
        }

        List<int> types = new List<int>{Convert.ToInt32(MessageType.Picture)};

        if (withVideo)
        {
          types.Add(Convert.ToInt32(MessageType.Video));
        }
        if (withAudio)
        {
          types.Add(Convert.ToInt32(MessageType.Audio));
        }
        if (withFiles)
        {
          types.Add(Convert.ToInt32(MessageType.File));
        }

        queryParams.Add("M.TYPE", types);

        HashSet<String> fields = new HashSet<String>{ "M.ROWID AS ID", "M.TIMETICKS", "M.MESSAGE", "M.TYPE", "M.ISSENDER", "M.LIFETIME", "M.ALLOWSHARE", "M.COUNT", "M.PART", "M.FORWARDED", (isGroup ? "F" : "M") + ".FRIENDID", isGroup ? "GROUP_CONCAT(M.SENT) AS SENT" : "M.SENT", isGroup ? "GROUP_CONCAT(M.READED) AS READED" : "M.READED"};

        if (!isGroup)
        {
          fields.Add("NULL AS NAME");
        }
        else
        {
          // In a group, the user's own items get a null name and others get the sender's FRIENDS
          // name. Direct chats always return a null name.
          fields.Add("CASE WHEN ISSENDER=1 THEN NULL ELSE F.NAME END AS NAME");
          extraQueryParams = extraQueryParams + " GROUP BY M.MESSAGE, M.TYPE, M.TIMETICKS, M.ISSENDER";
        }

        var list = await database.SelectAsync<ObjectReader.DetailsChatSelect>("MESSAGESBROAD M" + (isGroup ? " LEFT JOIN FRIENDS F ON F.ID=M.ID AND F.FRIENDID=M.FRIENDID" : String.Empty), fields, queryParams, extraQueryParams, "M.TIMETICKS DESC").ConfigureAwait(false);
        if (!database.HasError && list?.Count > 0)
        {
          var groupId = isGroup ? friendId : String.Empty;
          foreach(var message in list)
          {
            // Message text is parsed as a MediaItem JSON. Rows that do not parse into media are
            // left out of the result.
            var gi = new GalleryItem(new PeerUsers{ UserId = userId, FriendId = message.FriendId}){ GroupId = groupId, Name = message.Name, Type = message.Type, Part = message.Part, Count = message.Count, MessageId = message.Id, IsSender = message.IsSender, Lifetime = message.Lifetime, Forwarded = message.Forwarded, TimeTicks = message.TimeTicks, AllowShare = message.AllowShare, MediaType = MediaHelper.MessageToMediaType(message.Type), Media = JsonHelper.ConvertToObject<MediaItem>(message.Message), SentTicks = SqliteDatabase.StringToSortedSetLong(message.Sent), ReadedTicks = SqliteDatabase.StringToSortedSetLong(message.Readed)};

            if (gi.Media != null)
            {
              // The stored filename is relative. It is combined with the conversation folder
              // chosen by whether the user sent the item.
              var folder = ConversationHelper.GetConversationFolder(gi.IsSender, false);
              gi.Media.Filename = System.IO.Path.Combine(folder, gi.Media.Filename);
              result.Add(gi);
            }
          }
        }
      }
      return result;
    }

    /// <summary>
    /// Clears whole conversations. First, for each friend or group, the newest incoming tick is
    /// saved to LASTMESSAGE, so GetLastReceivedMessage still reports it once the rows are gone.
    /// Then direct chats are deleted in one statement and groups in another, and emptied groups are
    /// removed through GroupsDb.
    /// </summary>
    internal static async Task<bool> DeleteChats(String userId, List<ShortProfile> friends, bool deleteCalls = true)
    {
      bool result = false;
      using (SqliteDatabase database = new SqliteDatabase())
      {
        Dictionary<String, Object> queryParams = new Dictionary<String, Object>();
        foreach(var friend in friends)
        {
          // No GROUPID condition is added here, so a direct friend's maximum also counts that
          // friend's messages in groups.
          var maxMessage = await GetMaxLongValue(database, new Dictionary<String, Object>{ { "ID", userId}, { "ISSENDER", 0}, { friend.IsGroup ? "GROUPID" : "FRIENDID", friend.Id} }, String.Empty).ConfigureAwait(false);
          await IDsMaxDb.SetLastMessage(database, "LASTMESSAGE", userId, friend.Id, maxMessage).ConfigureAwait(false);
        }

        if (!database.HasError)
        {
          var ids = new List<string>();
          foreach(var friend in friends)
          {
            if (!friend.IsGroup)
            {
              ids.Add(friend.Id);
            }
          }
          if (ids.Count > 0)
          {
            queryParams.Clear();
            queryParams.Add("ID", userId);
            queryParams.Add("FRIENDID", ids);
            if (!deleteCalls)
            {
              queryParams.Add("TYPE", CALLFILTER);
            }
            // Direct deletion covers the chats' own rows and incoming broadcast rows from these
            // friends. Outgoing group-tagged rows are kept. With deleteCalls false, only
            // CALLFILTER types are removed, so calls stay.
            await database.DeleteAsync("MESSAGES", queryParams, " AND (GROUPID IS NULL OR (ISSENDER=0 AND BROADCAST=1))").ConfigureAwait(false);
          }

          ids.Clear();
          foreach(var friend in friends)
          {
            if (friend.IsGroup)
            {
              ids.Add(friend.Id);
            }
          }
          if (ids.Count > 0)
          {
            queryParams.Clear();
            queryParams.Add("ID", userId);
            queryParams.Add("GROUPID", ids);
            // Every group row of the listed groups is deleted, from all senders and in both
            // directions, before empty groups are pruned.
            await database.DeleteAsync("MESSAGES", queryParams).ConfigureAwait(false);
            await GroupsDb.DeleteEmptyGroups(userId, ids, database).ConfigureAwait(false);
          }
        }
        result = !database.HasError;
      }
      return result;
    }

    /// <summary>
    /// Returns unread incoming content and announcement messages from one friend, in a direct chat
    /// or within one group, newest first. A limit of 0 returns all of them. The rows map straight
    /// onto ChatMessage through the aliased columns.
    /// </summary>
    internal static async Task<List<ChatMessage>> GetUnreadedMessagesForNotification(String userId, String friendId, String groupId, int limit = 0)
    {
      List<ChatMessage> result = new List<ChatMessage>();
      using (SqliteDatabase database = new SqliteDatabase())
      {
        var extraQueryParams = String.Empty;

        Dictionary<String, Object> queryParams = new Dictionary<String, Object>{{"ID", userId}, {"FRIENDID", friendId}, {"READED", 0}, {"ISSENDER", 0}, {"TYPE", CALLFILTER}};

        if (String.IsNullOrWhiteSpace(groupId))
        {
          extraQueryParams = " AND GROUPID IS NULL";
        }
        else
        {
          queryParams.Add("GROUPID", groupId);
        }
        var orderParams = String.Empty;
        if (limit != 0)
        {
          orderParams = orderParams + $" LIMIT {limit}";
        }

        var list = await database.SelectAsync<ChatMessage>("MESSAGESBROAD", new HashSet<String>{ "ID AS USERID", "FRIENDID", "TIMETICKS", "MESSAGE", "TYPE", "LIFETIME" }, queryParams, extraQueryParams, "TIMETICKS DESC" + orderParams).ConfigureAwait(false);
        if (!database.HasError && list?.Count > 0)
        {
          result.AddRange(list);
        }
      }
      return result;
    }

    /// <summary>
    /// Deletes this friend's single copy of one group message described by datas. Copies for other
    /// recipients are untouched.
    /// </summary>
    internal static async Task<bool> RemoveMessage(String userId, String friendId, RtcNoLongerInGroup datas)
    {
      bool result = false;
      using (SqliteDatabase database = new SqliteDatabase())
      {
        Dictionary<String, Object> queryParams = new Dictionary<String, Object>{ {"ID", userId}, {"FRIENDID", friendId}, {"GROUPID", datas.GroupId}, {"TIMETICKS", datas.TimeTicks}, {"ISSENDER", Convert.ToInt32(datas.IsSender)}, {"TYPE", Convert.ToInt32(datas.Type)}};

        await database.DeleteAsync("MESSAGES", queryParams).ConfigureAwait(false);
        result = !database.HasError;
      }
      return result;
    }

    /// <summary>
    /// True when any row, for any user, has SENT 0 and WEB 0, the same unsent condition
    /// GetUnsyncedMessages uses.
    /// </summary>
    internal static async Task<bool> HasUnsentMessages()
    {
      bool result = false;
      using (SqliteDatabase database = new SqliteDatabase())
      {
        var count = await database.ExecuteScalarAsync<int>("MESSAGES", "COUNT(*)", new Dictionary<String, Object>{ {"WEB", 0}, {"SENT", 0}});
        result = count > 0;
      }
      return result;
    }

    /// <summary>
    /// Marks every unread incoming message of every user as read with the current UTC ticks.
    /// </summary>
    internal static async void SetAllAsReaded()
    {
      using (SqliteDatabase database = new SqliteDatabase())
      {
        await database.UpdateAsync("MESSAGES", new Dictionary<String, Object>{{"READED", DateTime.UtcNow.Ticks}}, new Dictionary<String, Object>{{"ISSENDER", 0}, {"READED", 0}}).ConfigureAwait(false);
      }
    }
    
    /// <summary>
    /// Returns own outgoing content messages newer than timeTicks, for one group or for one direct
    /// chat including its broadcast rows. Copies sent to several recipients are grouped into one
    /// result whose FriendId is the comma-joined list of recipients. Example: one message at tick
    /// 900 sent to A and B yields one entry with FriendId holding both IDs.
    /// </summary>
    internal static async Task<List<ChatMessage>> GetOwnMessages(String userId, String friendId, String groupId, long timeTicks)
    {
      List<ChatMessage> result = new List<ChatMessage>();
      using (SqliteDatabase database = new SqliteDatabase())
      {
        var extraQueryParams = $" AND TIMETICKS>{timeTicks}";

        Dictionary<String, Object> queryParams = new Dictionary<String, Object>{ {"ID", userId}, { "ISSENDER", 1 }, { "TYPE", CALLFILTERWOA } };

        if (!String.IsNullOrWhiteSpace(groupId))
        {
          queryParams.Add("GROUPID", groupId);
        }
        else
        {
          queryParams.Add("FRIENDID", friendId);
          extraQueryParams = extraQueryParams + " AND (GROUPID IS NULL OR BROADCAST=1)";
        }

        var list = await database.SelectAsync<ObjectReader.UnsentChatMessageSelect>("MESSAGES", new HashSet<String>{ "DISTINCT ID AS USERID", "GROUP_CONCAT(FRIENDID) AS FRIENDID", "TIMETICKS", "MESSAGE", "TYPE", "LIFETIME", "ALLOWSHARE", "ISSENDER", "GROUPID", "COUNT", "PART", "QUOTE", "FORWARDED", "BROADCAST", "EDITEDTICKS" }, queryParams, extraQueryParams + " GROUP BY USERID, TIMETICKS, MESSAGE, TYPE, LIFETIME, ALLOWSHARE, ISSENDER, GROUPID, COUNT, PART, FORWARDED").ConfigureAwait(false);
        if (!database.HasError && list?.Count > 0)
        {
          foreach(var message in list)
          {
            result.Add(new ChatMessage{ Type = message.Type, Part = message.Part, Count = message.Count, UserId = message.UserId, Message = message.Message, GroupId = message.GroupId, FriendId = message.FriendId, Lifetime = message.Lifetime, IsSender = message.IsSender, TimeTicks = message.TimeTicks, Forwarded = message.Forwarded, Broadcast = message.Broadcast, AllowShare = message.AllowShare, EditedTicks = message.EditedTicks, Quote = JsonHelper.ConvertToObject<Quote>(message.Quote) });
          }
        }
      }
      return result;
    }
  }
}
