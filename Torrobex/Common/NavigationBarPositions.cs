/*
 * Where a navigation bar sits: nowhere, left, right or bottom.
 */
namespace Torrobex.Common
{
    internal enum NavigationBarPositions
    {
        None,
        Left,
        Right,
        Bottom
    }
}
