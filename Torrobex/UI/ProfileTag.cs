/*
 * Pairs an id string with an online flag and holds no logic.
 */
using Torrobex.Shared;

namespace Torrobex.UI
{
    internal class ProfileTag : BaseClass
    {
        internal string Id { get; set; }

        internal bool IsOnline { get; set; }
    }
}
