// Stand-in for Android.Bluetooth (android.bluetooth) of Mono.Android.
namespace Android.Bluetooth
{
    // Holds the headset state, as the host sets it.
    public sealed class BluetoothAdapter : Java.Lang.Object
    {
        public ProfileState HeadsetState { get; set; }
        public ProfileState GetProfileConnectionState(ProfileType profile) => profile == ProfileType.Headset ? HeadsetState : ProfileState.Disconnected;
    }
}

namespace Android.Bluetooth
{
    public class BluetoothManager : Java.Lang.Object
    {
        public BluetoothAdapter Adapter { get; } = new BluetoothAdapter();
    }

    public sealed class BluetoothHeadset : Java.Lang.Object
    {
        public const string ActionConnectionStateChanged = "android.bluetooth.headset.profile.action.CONNECTION_STATE_CHANGED";
    }

    public enum ProfileType { Headset = 1 }
    public enum ProfileState { Disconnected = 0, Connecting = 1, Connected = 2 }
}
