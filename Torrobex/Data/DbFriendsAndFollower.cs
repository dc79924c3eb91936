/*
 * Declares small result holders: success flags for friend and invite inserts, and follower and
 * following counts.
 */
namespace Torrobex.Data
{
    class InsertFriendResult
    {
        internal bool Success { get; set; }
        internal bool FriendsAdded { get; set; }
    }

    class InsertInviteResult
    {
        internal bool Success { get; set; }
        internal bool AlwaysExisting { get; set; }
    }

    class FollowResult
    {
        internal int Followers { get; set; }
        internal int Following {  get; set; }
    }
}
