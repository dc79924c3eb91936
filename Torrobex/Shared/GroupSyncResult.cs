/*
 * Carries a set of deleted group strings, which starts empty, and a flag reporting whether
 * anything changed.
 */
using System.Collections.Generic;
using Torrobex.Communication;

namespace Torrobex.Shared
{
    internal class GroupSyncResult
    {
        internal HashSet<string> DeletedGroups { get; set; } = new HashSet<string>();
        internal bool Changes { get; set; }
    }
}
