using Torrobex.Communication;

namespace Torrobex.UI
{
    /// <summary>
    /// Blue is zero and so the default color.
    /// </summary>
    internal enum MessageColor
    {
        Blue,
        Red,
        Yellow
    }

}
