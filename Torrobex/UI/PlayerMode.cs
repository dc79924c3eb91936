using Android.Media;

namespace Torrobex.UI
{
    /// <summary>
    /// Full is zero and so the default mode.
    /// </summary>
    internal enum PlayerMode
    {
        Full,

        Mini
    }
}
