/*
 * Holds a mutable width and height as two integer properties.
 */
namespace Torrobex.Shared
{
    internal class Dimension
    {
        internal int Width { get; set; }
        internal int Height { get; set; }
    }
}
