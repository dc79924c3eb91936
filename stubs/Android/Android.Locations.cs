// Stand-in for Android.Locations (android.location) of Mono.Android.
namespace Android.Locations
{
    public class LocationManager : Java.Lang.Object
    {
    }
}
