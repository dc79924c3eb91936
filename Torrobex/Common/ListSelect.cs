/*
 * Pairs a list position with whether that entry is selected.
 */
namespace Torrobex.Common
{
    internal class ListSelect
    {
        internal int Position { get; set; }

        internal bool Selected { get; set; }
    }
}
