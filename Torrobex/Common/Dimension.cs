/*
 * Holds an integer width and height pair, settable only within the assembly.
 */
namespace Torrobex.Common
{
    class Dimension
    {
        internal int Width { get; set; }
        internal int Height { get; set; }
    }
}
