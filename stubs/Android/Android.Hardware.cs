// Stand-in for Android.Hardware (android.hardware) of Mono.Android.
namespace Android.Hardware
{
    public enum SensorDelay { Fastest = 0, Game = 1, Ui = 2, Normal = 3 }
}
