/*
 * Keeps the local SQLite records of chat groups and their members, and reconciles them with group
 * lists received from a peer. A group is stored as a FRIENDS row whose FRIENDID is the group id
 * and whose GROUPOWNER is set. Plain friends have a null GROUPOWNER, which is why the queries
 * filter on GROUPOWNER IS NULL or IS NOT NULL. Memberships are GROUPMEMBER rows with an ACTIVE
 * flag and a TIMETICKS stamp. Most methods take an optional open database so that nested calls,
 * such as SyncGroups to EditGroupMembers to RemoveMemberFromGroup to DeleteEmptyGroups, share one
 * connection, and a method disposes only a connection it opened itself.
 */
using Torrobex.Communication;
using Torrobex.Resources.Strings;
using Torrobex.Security;
using Torrobex.Shared;
using System;
using System.Collections.Generic;
using System.Linq;
using System.Threading.Tasks;

namespace Torrobex.Data;

internal class GroupsDb
{
	/// <summary>
	/// Doubles each single quote so an id can sit inside a quoted SQL literal. For example, a'b
	/// becomes a''b. Null passes through as null.
	/// </summary>
	private static string EscapeSql(string value) => value?.Replace("'", "''");

	/// <summary>
	/// Returns profiles of the group's members, joined with the user's FRIENDS rows so that name,
	/// custom name, status and pictures come from the user's own friend records. Members with no
	/// matching FRIENDS row drop out of the inner join. No ACTIVE filter is applied here.
	/// </summary>
	internal static async Task<List<ShortProfile>> GetGroupMembersProfiles(string userId, string groupId, SqliteDatabase database = null)
	{
		List<ShortProfile> output = null;
		bool mustDispose = false;

		// A connection created here belongs to this call and is disposed below. A connection
		// passed in by the caller is left open for the caller to reuse.
		if (database == null)
		{
			mustDispose = true;
			database = new SqliteDatabase();
		}

		if (!database.HasError)
		{
			output = await database.SelectAsync<ShortProfile>("GROUPMEMBER G JOIN FRIENDS F ON F.ID='" + EscapeSql(userId) + "' AND F.FRIENDID=G.FRIENDID",
				new HashSet<string>() { "G.FRIENDID AS ID", "F.NAME", "F.CUSTOMNAME", "F.STATUS", "F.PICTURE", "F.COVERIMAGE" },
				new Dictionary<string, object>() {
					{ "G.ID", userId },
					{ "G.GROUPID", groupId }
				},
				"",
				"").ConfigureAwait(false);
		}

		if (mustDispose)
		{
			database.Dispose();
		}

		// A failed or empty query still yields an empty list rather than null.
		return output ?? new List<ShortProfile>();
	}

	/// <summary>
	/// Projects GetGroups down to group ids, with the same filters and the same syncMessages
	/// meaning.
	/// </summary>
	internal static async Task<HashSet<string>> GetGroupIds(PeerUsers users, bool syncMessages = false, SqliteDatabase database = null)
	{
		HashSet<string> result = new();
		HashSet<RtcGroup> groups = await GetGroups(users, syncMessages, database).ConfigureAwait(false);

		foreach(var group in groups)
		{
			result.Add(group.Id);
		}

		return result;
	}

	/// <summary>
	/// Lists the groups (BROADCAST=0) in which users.FriendId is an active member, as seen from
	/// users.UserId's records. With syncMessages false, only groups owned by UserId are returned,
	/// each with its active members loaded. With syncMessages true, groups of any owner are
	/// returned, but Members stays empty and no member query is run.
	/// </summary>
	internal static async Task<HashSet<RtcGroup>> GetGroups(PeerUsers users, bool syncMessages = false, SqliteDatabase database = null)
	{
		HashSet<RtcGroup> result = new();
		bool mustDispose = false;

		if (database == null)
		{
			mustDispose = true;
			database = new SqliteDatabase();
		}

		if (!database.HasError)
		{
			Dictionary<string, object> queryParams = new()
			{
				{ "ID", users.UserId },
				{ "BROADCAST", 0 }
			};

			if (!syncMessages)
			{
				queryParams.Add("GROUPOWNER", users.UserId);
			}

			List<ObjectReader.GroupsAndMemberSelect> groups = await database.SelectAsync<ObjectReader.GroupsAndMemberSelect>(
				"FRIENDS",
				new HashSet<string>() { "FRIENDID", "NAME", "PICTURE" },
				queryParams,
				" AND FRIENDID IN (SELECT GROUPID FROM GROUPMEMBER WHERE ID='" + EscapeSql(users.UserId) + "' AND FRIENDID='" + EscapeSql(users.FriendId) + "' AND ACTIVE=1) AND GROUPOWNER IS NOT NULL",
				"").ConfigureAwait(false);

			if (!database.HasError && groups?.Count > 0)
			{
				foreach(var item in groups)
				{
					RtcGroup group = new()
					{
						Id = item.FriendId,
						Name = item.Name,
						Picture = item.Picture,
						OwnerId = users.UserId,
						Members = new()
					};

					if (!syncMessages)
					{
						var members = await database.SelectAsync<RtcGroupMember>("GROUPMEMBER",
							new HashSet<string>() { "FRIENDID AS ID", "TIMETICKS" },
							new Dictionary<string, object>() { { "ID", users.UserId }, { "GROUPID", group.Id }, { "ACTIVE", 1 } },
							"",
							"").ConfigureAwait(false);

						if (!database.HasError && members?.Count > 0)
						{
							foreach(var member in members)
							{
								group.Members.Add(member);
							}

						}
					}

					result.Add(group);
				}
			}
		}
		
		if (mustDispose)
		{
			database.Dispose();
		}

		return result;
	}

	/// <summary>
	/// Checks the user's own membership by passing userId as both owner of the records and member.
	/// </summary>
	internal static Task<bool> AmIAGroupMember(string userId, string groupId, SqliteDatabase database = null)
		=> IsGroupMember(userId, userId, groupId, database);
	
	/// <summary>
	/// Returns true only when exactly one active row matches. A count of 0, or 2 from duplicate
	/// rows, gives false, and so does a database error.
	/// </summary>
	internal static async Task<bool> IsGroupMember(string userId, string friendId, string groupId, SqliteDatabase database = null)
	{
		bool output = false;
		bool mustDispose = false;

		if (database == null)
		{
			mustDispose = true;
			database = new SqliteDatabase();
		}
		
		if (!database.HasError)
		{
			int count = await database.ExecuteScalarAsync<int>("GROUPMEMBER", "COUNT(*)", new Dictionary<string, object>()
			{
				{ "ID", userId },
				{ "FRIENDID", friendId },
				{ "GROUPID", groupId },
				{ "ACTIVE", 1 }
			}, "").ConfigureAwait(false);
			output = count == 1;
		}
		
		if (mustDispose)
		{
			database.Dispose();
		}

		return output;
	}

	/// <summary>
	/// Returns the ids of active members. With all set, every active member row counts. Otherwise
	/// only members that also have a FRIENDS row for userId are returned, so ids unknown as friends
	/// are left out.
	/// </summary>
	internal static async Task<HashSet<string>> GetGroupMembers(string userId, string groupId, bool all = false, SqliteDatabase database = null)
	{
		HashSet<string> output = new();
		bool mustDispose = false;
		
		if (database == null)
		{
			mustDispose = true;
			database = new SqliteDatabase();
		}

		if (!database.HasError)
		{
			List<ObjectReader.IdSelect> members;
			
			if (all)
			{
				members = await database.SelectAsync<ObjectReader.IdSelect>("GROUPMEMBER",
					new HashSet<string>() { "FRIENDID AS ID" },
					new Dictionary<string, object>() { { "ID", userId }, { "GROUPID", groupId }, { "ACTIVE", 1 } },
					"",
					"").ConfigureAwait(false);
			}
			else
			{
				members = await database.SelectAsync<ObjectReader.IdSelect>("GROUPMEMBER G JOIN FRIENDS F ON F.FRIENDID=G.FRIENDID AND F.ID='" + EscapeSql(userId) + "'",
					new HashSet<string>() { "G.FRIENDID AS ID" },
					new Dictionary<string, object>() { { "G.ID", userId }, { "G.GROUPID", groupId }, { "G.ACTIVE", 1 } },
					"",
					"").ConfigureAwait(false);
			}

			if (!database.HasError && members?.Count > 0)
			{
				foreach(var member in members)
				{
					output.Add(member.Id);
				}
			}
		}
		
		if (mustDispose)
		{
			database.Dispose();
		}

		return output;
	}

	/// <summary>
	/// Builds a display line of member names for the group, synchronously. Returns the GroupDeleted
	/// resource when the group row is missing, no member has a name, or the query fails.
	/// </summary>
	internal static string GetGroupMemberNames(string userId, string groupId)
	{
		string output = string.Empty;

		using (SqliteDatabase database = new SqliteDatabase())
		{
			Dictionary<string, object> queryParams = new()
			{
				{ "ID", userId },
				{ "FRIENDID", groupId }
			};

			// A null or blank owner means there is no group row, so the method skips straight to
			// the GroupDeleted fallback.
			string groupOwner = database.ExecuteScalar<string>("FRIENDS",
				"GROUPOWNER",
				queryParams,
				" AND GROUPOWNER IS NOT NULL");

			if (!string.IsNullOrWhiteSpace(groupOwner))
			{
				List<string> memberNames = new();

				// A LEFT JOIN keeps members with no FRIENDS row. Their Name is empty, so the loop
				// below drops them unless the row is the user's own.
				List<ObjectReader.GroupsAndMemberSelect> members = database.Select<ObjectReader.GroupsAndMemberSelect>(
					"GROUPMEMBER GM LEFT JOIN FRIENDS F ON F.FRIENDID=GM.FRIENDID AND F.ID='" + EscapeSql(userId) + "'",
					new HashSet<string>() { "F.NAME", "F.CUSTOMNAME", "GM.FRIENDID" },
					new Dictionary<string, object>() { { "GM.ID", userId }, { "GM.GROUPID", groupId }, { "GM.ACTIVE", 1 } },
					"",
					"");

				if (!database.HasError && members?.Count > 0)
				{
					bool itsMe = false;

					foreach(var member in members)
					{
						// The user's own row is not listed by name. It is added as the You
						// resource after sorting, so it always comes last.
						if (member.FriendId == userId)
						{
							itsMe = true;
						}
						else if (!string.IsNullOrWhiteSpace(member.Name))
						{
							// An asterisk marks the owner. For example, with members Bob (owner),
							// Ann and the user, the loop gives Ann and Bob*. After sorting and
							// appending, the line reads "Ann, Bob*, You".
							memberNames.Add(member.Name + (member.FriendId == groupOwner ? "*" : string.Empty));
						}
					}

					memberNames.Sort();

					if (itsMe)
					{
						memberNames.Add(GlobalResources.You + (userId == groupOwner ? "*" : string.Empty));
					}

					output = string.Join(", ", memberNames);
				}
			}
		}

		if (string.IsNullOrWhiteSpace(output))
		{
			output = GlobalResources.GroupDeleted;
		}

		return output;
	}

	/// <summary>
	/// Upserts an active membership row keyed on user, member and group. Unless ignoreTimeticks is
	/// set, the extra condition TIMETICKS&lt;=timeTicks keeps an older event from overwriting a
	/// newer one. For example, a stored 500 with an incoming 400 leaves the row untouched. Returns
	/// true only when rows were affected and the result reports Found as false.
	/// </summary>
	private static async Task<bool> AddMemberToGroup(string userId, string friendId, string groupId, long timeTicks, bool ignoreTimeticks, SqliteDatabase database)
	{
		InsertOrUpdateResult result = await database.InsertOrUpdateAsync("GROUPMEMBER",
			new Dictionary<string, object>()
			{
				{ "ID", userId },
				{ "FRIENDID", friendId },
				{ "GROUPID", groupId },
				{ "ACTIVE", 1 },
				{ "TIMETICKS", timeTicks }
			},
			new Dictionary<string, object>()
			{
				{ "ID", userId },
				{ "FRIENDID", friendId },
				{ "GROUPID", groupId }
			},
			ignoreTimeticks ? string.Empty : string.Format(" AND TIMETICKS<={0}", timeTicks)).ConfigureAwait(false);

		return result.RowsAffected > 0 && !result.Found;
	}

	/// <summary>
	/// Writes the group's FRIENDS row and then its memberships. An empty picture is stored as "-",
	/// which GetGroupNameAndPicture turns back into an empty string. Member rows are written only
	/// if the group insert left no error.
	/// </summary>
	private static async Task InsertGroup(SqliteDatabase database, string name, string picture, string groupId, string userId, string ownerId, bool broadcast, HashSet<RtcGroupMember> members, bool insertUserToMembers)
	{
		await database.InsertAsync("FRIENDS",
			new Dictionary<string, object>()
			{
				{ "ID", userId },
				{ "FRIENDID", groupId },
				{ "GROUPOWNER", ownerId },
				{ "TIMETICKS", DateTime.UtcNow.Ticks },
				{ "NAME", name },
				{ "BROADCAST", Convert.ToInt32(broadcast) },
				{ "PICTURE", (string.IsNullOrWhiteSpace(picture) ? "-" : picture) },
				{ "LASTMESSAGE", DateTime.UtcNow.Ticks }
			}).ConfigureAwait(false);

		if (!database.HasError)
		{
			if (insertUserToMembers)
			{
				// The creator's own membership is stamped with the current time. Each listed
				// member keeps the TimeTicks it came with.
				await AddMemberToGroup(userId, userId, groupId, DateTime.UtcNow.Ticks, false, database).ConfigureAwait(false);
			}

			foreach(var member in members)
			{
				await AddMemberToGroup(userId, member.Id, groupId, member.TimeTicks, false, database).ConfigureAwait(false);
			}
		}
	}

	/// <summary>
	/// Creates a new group owned by userId, with the creator added as a member. The id is a hash of
	/// the app name plus a fresh GUID, so every call produces a new group. Success reflects the
	/// connection's error state after all inserts.
	/// </summary>
	internal static async Task<CreateGroupResult> CreateGroup(string userId, string name, string picture, bool broadcast, HashSet<RtcGroupMember> members)
	{
		CreateGroupResult result = new();
		{
			using SqliteDatabase database = new ();
			result.GroupId = Crypt.HashIt(string.Format("{0}Group-{1:N}", PlatformHelper.AppName, Guid.NewGuid()));

			await InsertGroup(database, name, picture, result.GroupId, userId, userId, broadcast, members, true).ConfigureAwait(false);

			result.Success = !database.HasError;
		}

		return result;
	}

	/// <summary>
	/// Saves an info message about a member being added or removed. Nothing is saved for the user's
	/// own id, or when the friend has no profile. The text is NoLongerInGroup when removed;
	/// otherwise it is ToOldVersion for broadcast or UserAddedToGroup, each formatted with the
	/// friend's name.
	/// </summary>
	internal static async Task InformAboutChangedMember(string userId, string friendId, string groupId, bool removed, bool broadcast, SqliteDatabase database = null)
	{
		if (userId != friendId)
		{
			ShortProfile profile = await FriendsDb.GetFriendProfile(userId, friendId, database).ConfigureAwait(false);

			if (profile != null)
			{
				ChatMessage message = new()
				{
					IsSender = true,
					UserId = userId,
					GroupId = groupId,
					FriendId = friendId,
					Broadcast = broadcast,
					Type = MessageType.Info,
					TimeTicks = DateTime.UtcNow.Ticks,
					Message = string.Format(removed ? GlobalResources.NoLongerInGroup : (broadcast ? GlobalResources.ToOldVersion : GlobalResources.UserAddedToGroup), profile.Name)
				};

				await MessagesDb.SaveMessage(message, true, true, false, database).ConfigureAwait(false);
			}
		}
	}

	/// <summary>
	/// Updates the picture of a group row, with empty stored as "-". The PICTURE&lt;&gt; condition
	/// turns an unchanged picture into a no-op, so the result is true only for a real change.
	/// SyncGroups relies on that to report changes.
	/// </summary>
	internal static async Task<bool> SetGroupPicture(string userId, string groupId, string picture, SqliteDatabase database = null)
	{
		bool output = false;
		bool mustDispose = false;

		if (database == null)
		{
			mustDispose = true;
			database = new SqliteDatabase();
		}

		if (!database.HasError)
		{
			string storedPicture = string.IsNullOrWhiteSpace(picture) ? "-" : picture;

			int changes = await database.UpdateAsync("FRIENDS",
				new Dictionary<string, object>() { { "PICTURE", storedPicture } },
				new Dictionary<string, object>() { { "ID", userId }, { "FRIENDID", groupId } },
				" AND GROUPOWNER IS NOT NULL AND PICTURE<>'" + EscapeSql(storedPicture) + "'").ConfigureAwait(false);

			output = changes > 0;
		}
		
		if (mustDispose)
		{
			database.Dispose();
		}

		return output;
	}

	/// <summary>
	/// Brings the stored member set of a group in line with members. Stored ids missing from
	/// members are removed, and ids in members that are not stored are added. For example, stored
	/// {A,B} against {B,C} removes A and adds C. The result is true whenever such a difference
	/// exists, even if the write then changes no row. removeIt chooses deleting rows over
	/// deactivating them.
	/// </summary>
	internal static async Task<bool> EditGroupMembers(string userId, string groupId, HashSet<RtcGroupMember> members, bool inform, bool all, bool removeIt, bool ignoreTimeticks = false, SqliteDatabase database = null)
	{
		bool result = false;
		bool mustDispose = false;

		if (database == null)
		{
			mustDispose = true;
			database = new SqliteDatabase();
		}

		if (!database.HasError)
		{
			HashSet<string> currentMember = await GetGroupMembers(userId, groupId, all, database).ConfigureAwait(false);

			foreach(string friendId in currentMember)
			{
				// Matching is by Id only, so a member listed with different TimeTicks still counts
				// as present.
				if (members.FirstOrDefault(i => i.Id == friendId) == null)
				{
					result = true;
					bool changed = await RemoveMemberFromGroup(userId, friendId, groupId, DateTime.UtcNow.Ticks, false, removeIt, database).ConfigureAwait(false);

					// Info messages are written only for rows that really changed, which keeps
					// duplicate messages from appearing when the timestamp guard blocks a write.
					if (changed && inform)
					{
						await InformAboutChangedMember(userId, friendId, groupId, true, false, database).ConfigureAwait(false);
					}
				}
			}

			foreach(RtcGroupMember friend in members)
			{
				if (!currentMember.Contains(friend.Id))
				{
					result = true;
					bool changed = await AddMemberToGroup(userId, friend.Id, groupId, friend.TimeTicks, ignoreTimeticks, database).ConfigureAwait(false);

					if (changed && inform)
					{
						await InformAboutChangedMember(userId, friend.Id, groupId, false, false, database).ConfigureAwait(false);
					}
				}
			}

			// Removing members can leave the group with no messages and without the user, and then
			// its rows are purged.
			await DeleteEmptyGroups(userId, new List<string>() { groupId }, database).ConfigureAwait(false);
		}
		
		if (mustDispose)
		{
			database.Dispose();
		}

		return result;
	}

	/// <summary>
	/// Applies a group list received from the peer users.FriendId to the local records of
	/// users.UserId. An empty list takes the first branch. Otherwise each group is reported as
	/// deleted, updated, or inserted, and Changes is set when anything differs.
	/// </summary>
	internal static async Task<GroupSyncResult> SyncGroups(PeerUsers users, HashSet<RtcGroup> groupsAndMembers)
	{
		GroupSyncResult result = new();
		{
			using SqliteDatabase database = new ();
			Dictionary<string, object> queryParams;
			
			if (groupsAndMembers.Count == 0)
			{ //alle raus
				// The join on M.FRIENDID=F.ID selects the user's own active membership in each
				// group owned by the peer.
				List<ObjectReader.StringIdSelect> groups = await database.SelectAsync<ObjectReader.StringIdSelect>("FRIENDS F JOIN GROUPMEMBER M ON M.ID=F.ID AND M.GROUPID=F.FRIENDID AND M.FRIENDID=F.ID",
					new HashSet<string>() { "F.FRIENDID AS ID" },
					new Dictionary<string, object>()
					{ { "M.ACTIVE", 1 }, { "F.ID", users.UserId }, { "F.GROUPOWNER", users.FriendId } },
					"",
					"").ConfigureAwait(false);

				if (!database.HasError && groups?.Count > 0)
				{
					Dictionary<string, object> values = new()
					{ { "ACTIVE", 0 } };

					// The GROUPID entry is a placeholder that the loop overwrites for each group,
					// so a single dictionary serves every update.
					queryParams = new()
					{ { "ID", users.UserId }, { "GROUPID", string.Empty }, { "FRIENDID", users.UserId } };

					foreach(var group in groups)
					{
						queryParams["GROUPID"] = group.Id;
						// Only the user's own membership is deactivated. Other members' rows and
						// the group row stay as they are.
						await database.UpdateAsync("GROUPMEMBER", values, queryParams, "");
					}
				}
			}
			else
			{
				ShortProfile friend = null;
				foreach (RtcGroup group in groupsAndMembers)
				{
					queryParams = new()
					{ { "ID", users.UserId }, { "GROUPID", group.Id } };

					// A group the user deleted earlier, recorded by RemoveMemberFromGroup, is
					// reported back instead of being re-created.
					int countDeleted = await database.ExecuteScalarAsync<int>("DELETEDGROUPS",
						"COUNT(*)",
						queryParams,
						"").ConfigureAwait(false);

					bool deletedGroup = countDeleted == 1;

					if (deletedGroup)
					{
						result.DeletedGroups.Add(group.Id);
					}
					else
					{
						queryParams.Clear();
						queryParams.Add("ID", users.UserId);
						queryParams.Add("FRIENDID", group.Id);
						queryParams.Add("GROUPOWNER", group.OwnerId);

						// The owner must match too, so a known id with a different owner counts as
						// unknown and goes to the insert branch.
						int countGroups = await database.ExecuteScalarAsync<int>("FRIENDS",
							"COUNT(*)",
							queryParams,
							" AND GROUPOWNER IS NOT NULL").ConfigureAwait(false);

						bool groupExists = countGroups == 1;

						//Test if group is known!
						if (groupExists)
						{
							//update picture
							var pictureChanged = await SetGroupPicture(users.UserId, group.Id, group.Picture, database).ConfigureAwait(false);

							if (pictureChanged)
							{
								result.Changes = true;
							}

							//update members
							var membersChanged = await EditGroupMembers(users.UserId, group.Id, group.Members, true, true, false, true, database).ConfigureAwait(false);

							if (membersChanged)
							{
								result.Changes = true;
							}
						}
						else
						{
							result.Changes = true;
							// A group learned from a peer is inserted as non-broadcast with the
							// peer's owner, and without adding the user as an extra member.
							await InsertGroup(database, group.Name, group.Picture, group.Id, users.UserId, group.OwnerId, false, group.Members, false).ConfigureAwait(false);

							if (!database.HasError)
							{
								if (friend == null)
								{
									// The peer's profile is loaded once, at the first new group,
									// and reused for later groups in the same sync.
									friend = await FriendsDb.GetFriendProfile(users.UserId, users.FriendId).ConfigureAwait(false);
								}

								ChatMessage message = new()
								{
									IsSender = true,
									GroupId = group.Id,
									UserId = users.UserId,
									Type = MessageType.Info,
									FriendId = users.FriendId,
									TimeTicks = DateTime.UtcNow.Ticks,
									Message = string.Format(GlobalResources.NewGroupCreated, friend.Name, group.Name)
								};

								await MessagesDb.SaveMessage(message, true, true, false, database).ConfigureAwait(false);
							}
						}
					}
				}

			}
		}

		return result;
	}

	/// <summary>
	/// Returns the name and picture of a group row, with the "-" placeholder mapped to an empty
	/// picture. Both stay unset unless exactly one row matches.
	/// </summary>
	internal static async Task<GroupNameAndPicture> GetGroupNameAndPicture(string userId, string groupId)
	{
		GroupNameAndPicture result = new();
		using (SqliteDatabase database = new())
		{
			List<ObjectReader.GroupsAndMemberSelect> values = await database.SelectAsync<ObjectReader.GroupsAndMemberSelect>("FRIENDS",
					new HashSet<string>() { "NAME", "PICTURE" },
					new Dictionary<string, object>() { { "ID", userId }, { "FRIENDID", groupId } },
					" AND GROUPOWNER IS NOT NULL",
					"").ConfigureAwait(false);

			if (values?.Count == 1)
			{
				result.Name = values[0].Name;
				result.Picture = (values[0].Picture == "-") ? string.Empty : values[0].Picture;
			}
		}

		return result;
	}

	/// <summary>
	/// Lists the user's plain friends (non-group rows) for picking group members, ordered
	/// case-insensitively by custom name or else name. When a group id is given, friends with an
	/// inactive membership row in that group are left out.
	/// </summary>
	internal static async Task<List<FriendsOverview>> GetSelectableFriends(string userId, string groupId)
	{
		List<FriendsOverview> list = null;

		using (SqliteDatabase database = new ())
		{
			list = await database.SelectAsync<FriendsOverview>("FRIENDS F",
					new HashSet<string>() { "ROWID AS PROFILEID", "FRIENDID AS ID", "NAME", "CUSTOMNAME", "PICTURE", "STATUS" },
					new Dictionary<string, object>()
					{ { "ID", userId } },
					" AND GROUPOWNER IS NULL" + (string.IsNullOrWhiteSpace(groupId) ? string.Empty : " AND (SELECT COUNT(*) FROM GROUPMEMBER WHERE ID='" + EscapeSql(userId) + "' AND GROUPID='" + EscapeSql(groupId) + "' AND FRIENDID=F.FRIENDID AND ACTIVE=0)=0"),
					"CASE WHEN CUSTOMNAME IS NULL THEN NAME ELSE CUSTOMNAME END COLLATE NOCASE").ConfigureAwait(false);
		}

		return list ?? new List<FriendsOverview>();
	}

	internal static async Task<string> GetGroupOwner(string userId, string groupId)
	{
		string output = string.Empty;

		using (SqliteDatabase database = new())
		{
			Dictionary<string, object> queryParams = new()
				{
					{ "ID", userId },
					{ "FRIENDID", groupId }
				};

			var scalar = await database.ExecuteScalarAsync<string>("FRIENDS",
				"GROUPOWNER",
				queryParams,
				" AND GROUPOWNER IS NOT NULL");

			output = scalar;
		}

		return output;
	}

	/// <summary>
	/// True only when the stored owner of the user's group row equals userId. A missing row cannot
	/// match.
	/// </summary>
	internal static async Task<bool> IsGroupOwner(string userId, string groupId)
	{
		bool output = false;

		using (SqliteDatabase database = new())
		{
			string scalar = await database.ExecuteScalarAsync<string>("FRIENDS",
				"GROUPOWNER",
				new Dictionary<string, object>()
				{
					{ "ID", userId },
					{ "FRIENDID", groupId }
				},
				" AND GROUPOWNER IS NOT NULL");

			output = scalar == userId;
		}

		return output;
	}

	/// <summary>
	/// Ends an active membership. removeIt deletes the row; otherwise the row is set inactive with
	/// a new stamp, guarded by TIMETICKS&lt;=timeTicks as in AddMemberToGroup. The result reflects
	/// only this membership write. With deleteGroup, the group is also recorded as deleted, and
	/// empty groups are then purged.
	/// </summary>
	internal static async Task<bool> RemoveMemberFromGroup(string userId, string friendId, string groupId, long timeTicks, bool deleteGroup, bool removeIt, SqliteDatabase database = null)
	{
		bool result = false;
		bool mustDispose = false;

		if (database == null)
		{
			mustDispose = true;
			database = new SqliteDatabase();
		}

		if (!database.HasError)
		{
			Dictionary<string, object> values = new()
			{
				{ "ACTIVE", 0 },
				{ "TIMETICKS", timeTicks }
			};

			// ACTIVE=1 in the keys means an already inactive row is not touched, so the result is
			// false for it.
			Dictionary<string, object> keys = new()
			{
				{ "ID", userId },
				{ "FRIENDID", friendId },
				{ "GROUPID", groupId },
				{ "ACTIVE", 1 }
			};

			if (removeIt)
			{
				//delete
				int rows = await database.DeleteAsync("GROUPMEMBER", keys, "").ConfigureAwait(false);
				result = rows > 0;
			}
			else
			{
				int rows = await database.UpdateAsync("GROUPMEMBER", values, keys, string.Format(" AND TIMETICKS<={0}", timeTicks)).ConfigureAwait(false);
				result = rows > 0;
			}

			if (deleteGroup)
			{
				Dictionary<string, object> queryParams = new ()
				{
					{ "ID", userId },
					{ "FRIENDID", groupId }
				};

				List<ObjectReader.GroupsAndMemberSelect> owner = await database.SelectAsync<ObjectReader.GroupsAndMemberSelect>("FRIENDS",
					new HashSet<string>() { "GROUPOWNER AS FRIENDID", "NAME" },
					queryParams,
					" AND GROUPOWNER IS NOT NULL",
					"").ConfigureAwait(false);

				if (!database.HasError && owner?.Count == 1)
				{
					//Save Deleted Group
					Dictionary<string, object> insertValues = new()
					{
						{ "ID", userId },
						{ "GROUPID", groupId },
						{ "NAME", owner[0].Name },
						{ "GROUPOWNER", owner[0].FriendId }
					};

					Dictionary<string, object> insertQueryParams = new()
					{
						{ "ID", userId },
						{ "GROUPID", groupId }
					};

					// Upserts on user and group, so deleting the same group twice keeps a single
					// DELETEDGROUPS row holding the latest name and owner.
					await database.InsertOrUpdateAsync("DELETEDGROUPS",
						insertValues,
						insertQueryParams,
						"").ConfigureAwait(false);
				}
			}

			if (!database.HasError)
			{
				await DeleteEmptyGroups(userId, new List<string>() { groupId }, database).ConfigureAwait(false);
			}
		}

		if (mustDispose)
		{
			database.Dispose();
		}

		return result;
	}

	/// <summary>
	/// For each listed group, removes all membership rows and the group row once the group has no
	/// messages and the user is no longer an active member. A group that still has either is kept.
	/// </summary>
	internal static async Task DeleteEmptyGroups(string userId, List<string> groupIds, SqliteDatabase database = null)
	{
		bool mustDispose = false;

		if (database == null)
		{
			mustDispose = true;
			database = new SqliteDatabase();
		}

		if (!database.HasError)
		{
			foreach(string groupId in groupIds)
			{
				//no messages
				int countGroups = await database.ExecuteScalarAsync<int>("MESSAGES",
					"COUNT(*)",
					new Dictionary<string, object>()
					{
						{ "ID", userId },
						{ "GROUPID", groupId }
					},
					"").ConfigureAwait(false);

				bool hasMessages = countGroups > 0;

				//active groupmembers
				bool isActiveMember = await AmIAGroupMember(userId, groupId, database).ConfigureAwait(false);

				if (!hasMessages && !isActiveMember)
				{
					//circle is broken. delete everything
					await database.DeleteAsync("GROUPMEMBER",
						new Dictionary<string, object>()
						{
							{ "ID", userId },
							{ "GROUPID", groupId }
						},
						"").ConfigureAwait(false);

					// Membership rows go first and the group row last. The GROUPOWNER condition
					// keeps a plain friend row with the same id from being deleted.
					await database.DeleteAsync("FRIENDS",
						new Dictionary<string, object>()
						{
							{ "ID", userId },
							{ "FRIENDID", groupId }
						},
						" AND GROUPOWNER IS NOT NULL").ConfigureAwait(false);
				}
			}
		}

		if (mustDispose)
		{
			database.Dispose();
		}
	}
}
