/*
 * Bundles an invite id, the sending user's InviteProfile and a set of recipient user id strings;
 * it holds no logic.
 */
using System.Collections.Generic;
using Torrobex.Communication;

namespace Torrobex.Shared
{
    /// <summary>
    /// Class for sending invites
    /// </summary>
    internal class InviteToSend  
    {
        internal string Id { get; set; }
        internal InviteProfile FromUser { get; set; }
        internal HashSet<string> ToUserIds { get; set; }
    }
}
