using System;
using System.Collections.Generic;
using System.Linq;
using System.Reflection;
using System.Threading.Tasks;
using Torrobex.Communication;

namespace Torrobex.Data
{
    /// <summary>
    /// Static helpers over the USERPOSTS table. ID is the account, FRIENDID the friend who wrote
    /// the post, empty for the account's own posts. READED holds the ticks of reading, 0 while
    /// unread; own posts are saved as read.
    /// </summary>
    internal class PostsDb
    {
        private class PostSelect : SinglePost
        {
            [Obfuscation(Exclude = true)]
            public int PostRowId { get; set; }
        }

        /// <summary>
        /// Newest first. With allFriends the posts of all friends, otherwise those of friendId
        /// (the own ones for an empty friendId). markAsReaded marks them read after reading, so the
        /// list returned still shows which were unread.
        /// </summary>
        internal static async Task<List<SinglePost>> GetPosts(string userId, string friendId, bool allFriends, bool markAsReaded, int limit, int offset)
        {
            List<SinglePost> result = new List<SinglePost>();
            using (var database = new SqliteDatabase())
            {
                var queryParams = new Dictionary<string, object>() { { "ID", userId }, { "LIMIT", limit }, { "OFFSET", offset } };
                if (!allFriends) { queryParams.Add("FRIENDID", friendId ?? string.Empty); }
                var list = await database.SelectSQLAsync<PostSelect>(@"SELECT P.ROWID AS POSTROWID, P.POSTID, P.ID, P.FRIENDID, P.CREATETIME, P.WRITETIME, P.POST, P.READED,
MAX(P.CREATETIME, P.WRITETIME) AS TIMESTAMP, IFNULL(F.NAME, A.NAME) AS NAME, IFNULL(F.PICTURE, A.PICTURE) AS PICTURE
FROM USERPOSTS P LEFT JOIN FRIENDS F ON F.ID=P.ID AND F.FRIENDID=P.FRIENDID LEFT JOIN ACCOUNTS A ON A.ID=P.ID
WHERE P.ID=@ID AND " + (allFriends ? "P.FRIENDID<>''" : "P.FRIENDID=@FRIENDID") + @"
ORDER BY TIMESTAMP DESC LIMIT @LIMIT OFFSET @OFFSET", queryParams).ConfigureAwait(false);
                if (list != null)
                {
                    foreach (PostSelect post in list)
                    {
                        post.RowId = post.PostRowId;
                        result.Add(post);
                    }
                }

                if (markAsReaded && result.Any(p => p.Readed == 0))
                {
                    var whereParams = new Dictionary<string, object>() { { "ID", userId }, { "READED", 0 } };
                    if (!allFriends) { whereParams.Add("FRIENDID", friendId ?? string.Empty); }
                    await database.UpdateAsync("USERPOSTS", new Dictionary<string, object>() { { "READED", DateTime.UtcNow.Ticks } }, whereParams, allFriends ? " AND FRIENDID<>''" : string.Empty).ConfigureAwait(false);
                }
            }

            return result;
        }

        /// <summary>
        /// Inserts the post or, when the account already has it from that friend, updates it.
        /// </summary>
        internal static async Task<bool> SavePost(SinglePost post)
        {
            using (var database = new SqliteDatabase())
            {
                string friendId = post.FriendId ?? string.Empty;
                var values = new Dictionary<string, object>()
                {
                    { "POSTID", post.PostId },
                    { "ID", post.Id },
                    { "FRIENDID", friendId },
                    { "CREATETIME", post.CreateTime },
                    { "WRITETIME", post.WriteTime },
                    { "POST", post.Post },
                    { "READED", friendId.Length == 0 ? DateTime.UtcNow.Ticks : 0 },
                };
                await database.InsertOrUpdateAsync("USERPOSTS", values, new Dictionary<string, object>() { { "ID", post.Id }, { "FRIENDID", friendId }, { "POSTID", post.PostId } }).ConfigureAwait(false);
                return !database.HasError;
            }
        }

        internal static async Task<bool> DeletePosts(string userId, string friendId, HashSet<string> postIds)
        {
            using (var database = new SqliteDatabase())
            {
                foreach (string postId in postIds)
                {
                    await database.DeleteAsync("USERPOSTS", new Dictionary<string, object>() { { "ID", userId }, { "FRIENDID", friendId ?? string.Empty }, { "POSTID", postId } }).ConfigureAwait(false);
                }
                return !database.HasError;
            }
        }

        internal static async Task SetAsReaded(string userId, string friendId)
        {
            using (var database = new SqliteDatabase())
            {
                await database.UpdateAsync("USERPOSTS", new Dictionary<string, object>() { { "READED", DateTime.UtcNow.Ticks } }, new Dictionary<string, object>() { { "ID", userId }, { "FRIENDID", friendId ?? string.Empty }, { "READED", 0 } }).ConfigureAwait(false);
            }
        }

        internal static async Task SetAllAsReaded()
        {
            using (var database = new SqliteDatabase())
            {
                await database.UpdateAsync("USERPOSTS", new Dictionary<string, object>() { { "READED", DateTime.UtcNow.Ticks } }, new Dictionary<string, object>() { { "READED", 0 } }).ConfigureAwait(false);
            }
        }

        /// <summary>
        /// Unread posts of one account, or of all accounts for an empty userId.
        /// </summary>
        internal static async Task<int> GetUnreadedPostsForBadge(string userId = "")
        {
            using (var database = new SqliteDatabase())
            {
                var queryParams = new Dictionary<string, object>() { { "READED", 0 } };
                if (!string.IsNullOrWhiteSpace(userId)) { queryParams.Add("ID", userId); }
                return await database.ExecuteScalarAsync<int>("USERPOSTS", "COUNT(*)", queryParams).ConfigureAwait(false);
            }
        }

        /// <summary>
        /// What this account holds of the friend's posts, sent so the friend can answer with what
        /// is missing or deleted.
        /// </summary>
        internal static async Task<RtcPostsSync> GetPostSync(PeerUsers users)
        {
            using (var database = new SqliteDatabase())
            {
                var queryParams = new Dictionary<string, object>() { { "ID", users.UserId }, { "FRIENDID", users.FriendId } };
                var ticks = await database.SelectAsync<ObjectReader.MaxPostTicks>("USERPOSTS", new HashSet<string>() { "IFNULL(MAX(CREATETIME), 0) AS CREATED", "IFNULL(MAX(WRITETIME), 0) AS WRITTEN" }, queryParams).ConfigureAwait(false);
                var ids = await database.SelectAsync<ObjectReader.StringIdSelect>("USERPOSTS", new HashSet<string>() { "POSTID AS ID" }, queryParams).ConfigureAwait(false);
                return new RtcPostsSync
                {
                    LastPostTicks = ticks?.Count == 1 ? ticks[0].Created : 0,
                    ExistingPosts = ids?.Select(i => i.Id).ToHashSet() ?? new HashSet<string>(),
                };
            }
        }

        /// <summary>
        /// The own posts created after the friend's newest one that the friend lacks (a post the
        /// friend deleted before that stays deleted), addressed to the friend; and the posts the
        /// friend holds that are no longer here.
        /// </summary>
        internal static async Task<RtcPosts> GetUnsyncedAndDeletedPosts(PeerUsers users, RtcPostsSync sync)
        {
            using (var database = new SqliteDatabase())
            {
                var own = await database.SelectAsync<SinglePost>("USERPOSTS", new HashSet<string>() { "POSTID", "CREATETIME", "WRITETIME", "POST" }, new Dictionary<string, object>() { { "ID", users.UserId }, { "FRIENDID", string.Empty } }).ConfigureAwait(false) ?? new List<SinglePost>();
                var newPosts = own.Where(p => p.CreateTime > sync.LastPostTicks && !sync.ExistingPosts.Contains(p.PostId)).ToList();
                foreach (SinglePost post in newPosts)
                {
                    post.Id = users.FriendId;
                    post.FriendId = users.UserId;
                }
                return new RtcPosts { NewPosts = newPosts, DeletedPosts = sync.ExistingPosts.Except(own.Select(p => p.PostId)).ToHashSet() };
            }
        }
    }
}
