/*
 * Small data holders for invites: two flags for the outcome of accepting, invite profiles split
 * into new, accepted and not-accepted lists, and an invite that pairs a link id with a profile.
 */
using Android.Content;
using Torrobex.Common;
using Torrobex.Communication;
using Torrobex.Data;
using Torrobex.Shared;
using static Com.Elretia.Typeface.GoogleMaterial;
using System.Collections.Generic;

namespace Torrobex.UI
{
    internal class InviteAcceptResult
    {
        internal bool Saved
        {
            get; set;
        }

        internal bool FriendsAdded
        {
            get; set;
        }
    }

    internal class InviteLists
    {
        /// <summary>
        /// The lists are created empty and have no setter, so callers fill them in place.
        /// </summary>
        internal List<InviteProfile> NewInvites { get; } = new List<InviteProfile>();
        internal List<InviteProfile> AcceptedInvites { get; } = new List<InviteProfile>();
        internal List<InviteProfile> NotAcceptedInvites { get; } = new List<InviteProfile>();
    }

    internal class Invite
    {
        internal string LinkId { get; set; }
        internal InviteProfile Profile { get; set; }
    }
}
