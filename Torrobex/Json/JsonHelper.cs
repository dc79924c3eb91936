using Newtonsoft.Json;
using Newtonsoft.Json.Linq;

namespace Torrobex.Json
{
    /// <summary>
    /// JSON conversions over Newtonsoft.Json, used for the wire, the database columns and intent
    /// extras.
    /// </summary>
    internal static class JsonHelper
    {
        /// <summary>
        /// Indented and without null members unless told otherwise; callers that store or send a
        /// message pass false, false for the plain, complete form.
        /// </summary>
        internal static string ConvertToJson<T>(this T obj, bool indented = true, bool ignoreNulls = true)
        {
            return JsonConvert.SerializeObject(obj, indented ? Formatting.Indented : Formatting.None,
                new JsonSerializerSettings { NullValueHandling = ignoreNulls ? NullValueHandling.Ignore : NullValueHandling.Include });
        }

        /// <summary>
        /// A null, empty or unparsable text gives default(T) (ConversationHelper.GetMessage shows
        /// such a message as "Error").
        /// </summary>
        internal static T ConvertToObject<T>(this string json)
        {
            try { return string.IsNullOrEmpty(json) ? default : JsonConvert.DeserializeObject<T>(json); }
            catch (JsonException) { return default; }
        }

        /// <summary>
        /// A value that came inside other JSON (MobileResponse.Value, RtcData.Datas): a JToken for
        /// objects and arrays, a boxed primitive (bool, long, string) otherwise. A string that is
        /// not already a T is read as JSON text.
        /// </summary>
        internal static T ConvertToObject<T>(object value)
        {
            return value switch
            {
                null => default,
                T typed => typed,
                JToken token => token.ToObject<T>(),
                string json => ConvertToObject<T>(json),
                _ => JToken.FromObject(value).ToObject<T>(),
            };
        }
    }
}
