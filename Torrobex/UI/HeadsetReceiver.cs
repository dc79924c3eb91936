/*
 * Forwards headset broadcasts to a listener. Wired plug events call WiredStateChanged, Bluetooth
 * headset connection changes call BluetoothStateChanged, and any other action is ignored.
 */
using Android.Bluetooth;
using Android.Content;
using Android.Media;
using Android.Runtime;

namespace Torrobex.UI
{
    internal class HeadsetReceiver : BroadcastReceiver
    {
        private readonly IHeadsetStateChanged changeListner;

        internal HeadsetReceiver(IHeadsetStateChanged changeListner)
        {
            this.changeListner = changeListner;            
        }
        
        /// <summary>
        /// AudioHandler registers this receiver for exactly these two actions.
        /// </summary>
        public override void OnReceive(Context context, Intent intent)
        {
            switch (intent.Action)
            {
                case AudioManager.ActionHeadsetPlug:
                    changeListner.WiredStateChanged();
                    break;
                case BluetoothHeadset.ActionConnectionStateChanged:
                    changeListner.BluetoothStateChanged();
                    break;
            }
        }
    }
}
