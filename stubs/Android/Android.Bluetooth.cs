// Stand-in for Android.Bluetooth (android.bluetooth) of Mono.Android.
namespace Android.Bluetooth
{
    public sealed class BluetoothAdapter : Java.Lang.Object
    {
    }
}
