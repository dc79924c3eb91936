/*
 * Three invite counters: accepted, new and not accepted.
 */
namespace Torrobex.Shared
{
    internal class InviteCounts
    {
        internal int Accepted { get; set; }
        internal int NewInvites { get; set; }
        internal int NotAccepted { get; set; }
    }
}
