// Stand-in for Org.Json (org.json) of Mono.Android.
namespace Org.Json
{
    public class JSONObject : Java.Lang.Object
    {
    }
}
