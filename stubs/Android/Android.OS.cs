// Stand-in for Android.OS (android.os) of Mono.Android.
namespace Android.OS
{
    public class ParcelFileDescriptor : Java.Lang.Object { }
}
