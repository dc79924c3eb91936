// Stand-in for Android.Provider (android.provider) of Mono.Android.
namespace Android.Provider
{
    public static class Settings
    {
    }
}
