using Android.Content;
using Android.Media;

namespace Torrobex.UI
{
    /// <summary>
    /// Wired and Bluetooth changes are reported apart, since each switches routing differently.
    /// </summary>
    internal interface IHeadsetStateChanged
    {
        void WiredStateChanged();

        void BluetoothStateChanged();
    }
}
