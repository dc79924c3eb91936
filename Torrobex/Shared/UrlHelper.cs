/*
 * Holds the app's outgoing web lookups: geocoding through the public OpenStreetMap Nominatim
 * service, and link previews built from a page's Open Graph, Twitter and HTML tags. Search and
 * reverse results are deserialized into Place, then flattened by GetAddressAddress and
 * GetAddressName into display strings. For previews, ParseForUrls extracts links from text and
 * IsImage probes each with HEAD, falling back to GET on 404. Any link that is not an image is
 * downloaded and parsed with HtmlAgilityPack. Every request goes through CreateHttpClient, and
 * failures are caught so callers get partial or empty results rather than exceptions.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Net.Http;
using System.Threading;
using System.Threading.Tasks;
using Newtonsoft.Json;
using System.Text.RegularExpressions;
using Torrobex.Communication;
using Torrobex.Json;
using Torrobex.Logs;
using HtmlAgilityPack;
using System.Net;
using Torrobex.Shared;
using System.Globalization;

namespace Torrobex.Shared
{
    /// <summary>
    /// Deserialized form of one Nominatim jsonv2 result. Coordinates arrive as strings and are
    /// converted by the geo methods with en-US number formatting; namedetails and address are
    /// free-form key maps that may be absent.
    /// </summary>
    internal class Place
    {
        [JsonProperty("lat")]
        public string? Lat { get; set; }
        [JsonProperty("lon")]
        public string? Lon { get; set; }
        [JsonProperty("name")]
        public string? Name { get; set; }
        [JsonProperty("icon")]
        public string? Icon { get; set; }
        [JsonProperty("type")]
        public string? Type { get; set; }
        [JsonProperty("category")]
        public string? Category { get; set; }
        [JsonProperty("display_name")]
        public string? DisplayName { get; set; }
        [JsonProperty("addresstype")]
        public string? AddressType { get; set; }
        /// <summary>
        /// Filled because the requests ask for namedetails=1; keys look like name,
        /// name:&lt;language&gt; and addr:housename.
        /// </summary>
        [JsonProperty("namedetails")]
        public Dictionary<string, string>? Names { get; set; }
        /// <summary>
        /// Address components keyed by type, such as road, house_number, postcode, town, city and
        /// country; requested with addressdetails=1.
        /// </summary>
        [JsonProperty("address")]
        public Dictionary<string, string>? Address { get; set; }
    }

    /// <summary>
    /// Static members cover HTTP and link previews. The geo lookups are instance methods because
    /// the address formatters they call are instance methods.
    /// </summary>
    internal class UrlHelper
    {
        private static readonly string TAG = "UrlHelper";

        #region Addresses

        /// <summary>
        /// Joins the values of two address keys with one space, skipping any that are missing. For
        /// example, road Main St and house_number 5 give Main St 5, only house_number 5 gives 5,
        /// and neither gives an empty string. Address must be non-null.
        /// </summary>
        private string? GetAddressPart(Place address, string part1, string part2)
        {
            string? datas = string.Empty;
            if (address.Address!.ContainsKey(part1))
            {
                datas = address.Address[part1];
            }

            if (address.Address.ContainsKey(part2))
            {
                if (!string.IsNullOrWhiteSpace(datas))
                {
                    datas += " ";
                }
                datas += address.Address[part2];
            }
            return datas;
        }

        /// <summary>
        /// Builds a display address from Place.Address. The short form (isLong false) is road and
        /// number, then pedestrian area, then postcode with town or else city, then " - " and the
        /// country, for example Main St 5, 10115 Town - Country. The long form leaves out the
        /// country suffix but appends every remaining key outside the exclusion list, in the
        /// dictionary's enumeration order. The short form also does this when the earlier steps
        /// found nothing.
        /// </summary>
        private string? GetAddressAddress(Place address, bool isLong)
        {
            string? datas = GetAddressPart(address, "road", "house_number");

            if (address.Address!.ContainsKey("pedestrian"))
            {
                if (!string.IsNullOrWhiteSpace(datas))
                {
                    datas += ", ";
                }
                datas += address.Address["pedestrian"];
            }

            // town wins over city when both are present, so a city value is used only for places
            // without a town.
            string? part = string.Empty;
            if (address.Address.ContainsKey("town"))
            {
                part = GetAddressPart(address, "postcode", "town");
            }
            else if (address.Address.ContainsKey("city"))
            {
                part = GetAddressPart(address, "postcode", "city");
            }
            if (!string.IsNullOrWhiteSpace(part))
            {
                if (!string.IsNullOrWhiteSpace(datas))
                {
                    datas += ", ";
                }
                datas += part;
            }

            // Keys already used above, plus neighbourhood, building and the country fields, are
            // skipped here. Keys such as city or state are not skipped, so they are appended.
            if (isLong || string.IsNullOrWhiteSpace(datas))
            {
                foreach (string key in address.Address.Keys)
                {
                    if (key != "road"
                            && key != "house_number"
                            && key != "postcode"
                            && key != "town"
                            && key != "neighbourhood"
                            && key != "country"
                            && key != "country_code"
                            && key != "building"
                            && key != "pedestrian")
                    {
                        if (!string.IsNullOrWhiteSpace(datas))
                        {
                            datas += ", ";
                        }
                        datas += address.Address[key];
                    }
                }
            }

            // The country is added even when everything before it is empty, giving a string that
            // starts with " - ".
            if (!isLong && address.Address.ContainsKey("country"))
            {
                datas += " - " + address.Address["country"];
            }
            return datas;
        }

        /// <summary>
        /// Chooses a display name: Place.Name first, else the namedetails entry for the current UI
        /// language, else the plain name entry. An addr:housename is used alone when nothing else
        /// was found, and is appended in parentheses when it differs from the chosen name. If the
        /// result is still blank, the coordinates are shown with six decimals. The block is entered
        /// only when Name is blank or namedetails were returned, so a non-blank Name with no
        /// namedetails is returned unchanged.
        /// </summary>
        private string GetAddressName(Place address, GeoLocation? location, CultureInfo culture)
        {
            string datas = address.Name!;
            if (string.IsNullOrWhiteSpace(datas)
                    || address.Names != null)
            {
                if (string.IsNullOrWhiteSpace(datas))
                {
                    // Uses the thread's UI culture, not the culture argument, so a German UI looks
                    // for name:de.
                    string lang = Thread.CurrentThread.CurrentUICulture.TwoLetterISOLanguageName;
                    if (address.Names!.ContainsKey("name:" + lang))
                    {
                        datas = address.Names["name:" + lang];
                    }
                    if (string.IsNullOrWhiteSpace(datas)
                            && address.Names!.ContainsKey("name"))
                    {
                        datas = address.Names["name"];
                    }
                }

                if (address.Names!.ContainsKey("addr:housename"))
                {
                    if (string.IsNullOrWhiteSpace(datas))
                    {
                        datas = address.Names["addr:housename"];
                    }
                    else if (datas != address.Names["addr:housename"])
                    {
                        datas = datas + " (" + address.Names["addr:housename"] + ")";
                    }
                }

                if (string.IsNullOrWhiteSpace(datas))
                {
                    if (location != null)
                    {
                        // Coordinates from a caller-supplied location take priority. The format
                        // call uses the current culture, so 52.5 and 13.4 yield 52.500000,
                        // 13.400000 where the decimal separator is a dot.
                        datas = string.Format("{0:N6}, {1:N6}", location.Lat, location.Long);
                    }
                    else
                    {
                        // Place coordinates are strings such as 52.5, so they are parsed with the
                        // en-US culture passed in by the geo methods. A malformed value throws to
                        // the caller's catch.
                        double lat = Convert.ToDouble(address.Lat, culture.NumberFormat);
                        double lon = Convert.ToDouble(address.Lon, culture.NumberFormat);
                        datas = string.Format("{0:N6}, {1:N6}", lat, lon);
                    }
                }

            }
            return datas;
        }

        #endregion

        #region http

        /// <summary>
        /// Default user agent: the app agent name from CommConsts, a slash, and the platform
        /// version.
        /// </summary>
        internal static string UserAgent
        {
            get { return CommConsts.Agent + "/" + PlatformHelper.Version; }
        }

        /// <summary>
        /// Classifies a URL as a GIF, another picture, or not an image, based on its Content-Type.
        /// A HEAD request is tried first, following redirects. Only a 404 answer leads to a second
        /// try with GET; other unsuccessful statuses leave the type None. Any exception, such as a
        /// timeout or a malformed URL, is swallowed and also gives None.
        /// </summary>
        private static async Task<WebImageType> IsImage(string url)
        {
            WebImageType result = WebImageType.None;
            try
            {
                using (HttpClient httpClient = CreateHttpClient(5000, true))
                {
                    using (HttpRequestMessage httpRequestMessage = new HttpRequestMessage(HttpMethod.Head, url))
                    {
                        using (HttpResponseMessage httpResponseMessage = await httpClient.SendAsync(httpRequestMessage))
                        {
                            if (Globals.DebugConnections)
                            {
                                LogHelper.Debug(TAG, $"GetOGDatas - IsImage - Head-Response: {httpResponseMessage.StatusCode}");
                            }

                            string contentType = string.Empty;
                            if (httpResponseMessage.IsSuccessStatusCode)
                            {
                                contentType = GetContentType(httpResponseMessage);
                            }
                            else if (httpResponseMessage.StatusCode == HttpStatusCode.NotFound)
                            {
                                using (HttpResponseMessage getResponseMessage = await httpClient.GetAsync(url))
                                {
                                    if (getResponseMessage.IsSuccessStatusCode)
                                    {
                                        contentType = GetContentType(getResponseMessage);
                                    }

                                    if (Globals.DebugConnections)
                                    {
                                        LogHelper.Debug(TAG, $"GetOGDatas - IsImage - Get-Response: {getResponseMessage.StatusCode}");
                                    }
                                }
                            }

                            if (!string.IsNullOrWhiteSpace(contentType))
                            {
                                if (Globals.DebugConnections)
                                {
                                    LogHelper.Debug(TAG, $"GetOGDatas - IsImage - ContentType: {contentType}");
                                }

                                if (!string.IsNullOrWhiteSpace(contentType) && contentType.StartsWith("image", StringComparison.InvariantCultureIgnoreCase))
                                {
                                    // A Content-Type of image/gif gives Gif and image/png gives
                                    // Picture; text/html leaves None.
                                    result = contentType.EndsWith("gif", StringComparison.InvariantCultureIgnoreCase) ? WebImageType.Gif : WebImageType.Picture;
                                }
                            }
                        }
                    }
                }
            }
            catch
            { }
            return result;
        }

        /// <summary>
        /// Returns the first Content-Type value of the response content, including any parameters
        /// such as charset, or an empty string when the header is absent.
        /// </summary>
        internal static string GetContentType(HttpResponseMessage response)
        {
            response.Content.Headers.TryGetValues("Content-Type", out IEnumerable<string>? contentHeaderValues);
            if (contentHeaderValues == null)
            {
                return string.Empty;
            }
            return contentHeaderValues.FirstOrDefault()!;
        }

        /// <summary>
        /// Creates a new client per call, which the callers dispose with using. followRedirects
        /// sets the handler's AllowAutoRedirect, and a blank userAgent falls back to UserAgent. A
        /// positive timeout sets a five-second request timeout; zero or less keeps the HttpClient
        /// default.
        /// </summary>
        internal static HttpClient CreateHttpClient(int timeout = 0, bool followRedirects = false, string userAgent = "")
        {
            HttpClientHandler httpClientHandler = new HttpClientHandler()
            {
                AllowAutoRedirect = followRedirects
            };

            HttpClient httpClient = new HttpClient(httpClientHandler);
            httpClient.DefaultRequestHeaders.UserAgent.ParseAdd(string.IsNullOrWhiteSpace(userAgent) ? UserAgent : userAgent);
            if (timeout > 0)
            {
                httpClient.Timeout = new TimeSpan(0, 0, 0, 0, 5000);
            }
            return httpClient;
        }

        #endregion

        #region OpenGraph

        /// <summary>
        /// Finds http and https links in free text and returns them as a set, so a link repeated in
        /// the text is fetched once. The host must contain at least one dot, and the optional path
        /// stops at characters outside the class, such as a space or #. Links to the Apple and
        /// Google app stores are dropped.
        /// </summary>
        internal static HashSet<string> ParseForUrls(string? text)
        {
            HashSet<string> urls = new HashSet<string>();
            if (!string.IsNullOrWhiteSpace(text))
            {
                Regex regex = new Regex(@"http(s)?://([\w-]+\.)+[\w-]+(/[\w-./?%&=]*)?", RegexOptions.IgnoreCase);
                MatchCollection? matches = regex.Matches(text);
                string url;
                foreach (Match match in matches.Cast<Match>())
                {
                    url = match.Value;
                    if (!string.IsNullOrWhiteSpace(url)
                        && !url.Contains("apps.apple.com", StringComparison.InvariantCultureIgnoreCase)
                        && !url.Contains("play.google.com", StringComparison.InvariantCultureIgnoreCase))
                    {
                        urls.Add(match.Value);
                    }
                }
            }
            return urls;
        }

        /// <summary>
        /// Convenience overload: extracts the links from the text and builds their previews.
        /// </summary>
        internal static Task<List<OGDatas>> GetOGDatas(string? text)
        {
            HashSet<string> urls = ParseForUrls(text);
            return GetOGDatas(urls);
        }

        /// <summary>
        /// Builds one preview per link, awaiting each link in turn. A link whose Content-Type is an
        /// image becomes a preview holding just the image and its type. Any other link is
        /// downloaded, and pages served as HTML or without a Content-Type are parsed for title,
        /// description, image and host; a page is kept only if it yields a title or a description.
        /// A failure on one link is logged and the loop moves on, so the list holds previews for
        /// the links that worked, in the set's enumeration order.
        /// </summary>
        internal static async Task<List<OGDatas>> GetOGDatas(HashSet<string> urls)
        {
            List<OGDatas> datas = new List<OGDatas>();
            if (Globals.DebugConnections)
            {
                LogHelper.Debug(TAG, $"GetOGDatas - Urls: {urls.Count}");
            }

            if (urls.Count > 0)
            {
                foreach (string url in urls)
                {
                    WebImageType type = await IsImage(url);
                    if (type != WebImageType.None)
                    {
                        datas.Add(new OGDatas() { Image = url, ImageType = type });
                        continue;
                    }

                    Uri siteUri;
                    string baseUrl;
                    try
                    {
                        // Round-tripping through Uri normalizes the link. A string that Uri
                        // rejects leaves baseUrl empty, and the link is skipped.
                        siteUri = new Uri(url);
                        baseUrl = siteUri!.ToString();
                    }
                    catch
                    {
                        siteUri = null!;
                        baseUrl = string.Empty;
                    }

                    if (!string.IsNullOrWhiteSpace(baseUrl))
                    {
                        try
                        {
                            // This fetch sends a crawler user agent instead of the app's own,
                            // follows redirects, and uses the same five-second limit.
                            using (HttpClient httpClient = CreateHttpClient(5000, true, "Mozilla/5.0 (compatible; Googlebot/2.1; +http://www.google.com/bot.html)"))
                            {
                                using (HttpResponseMessage httpResponseMessage = await httpClient.GetAsync(baseUrl))
                                {
                                    if (httpResponseMessage.IsSuccessStatusCode)
                                    {
                                        string contentType = GetContentType(httpResponseMessage);
                                        string html = await httpResponseMessage.Content.ReadAsStringAsync();
                                        if (string.IsNullOrWhiteSpace(contentType) || contentType.StartsWith("text/html"))
                                        {
                                            if (!string.IsNullOrWhiteSpace(html))
                                            {
                                                OGDatas data = new OGDatas() { Url = url };

                                                HtmlDocument htmlDoc = new HtmlDocument();
                                                htmlDoc.LoadHtml(html);

                                                string? ogUrl = htmlDoc.DocumentNode?
                                                                        .SelectSingleNode("//meta[@property='og:url']")
                                                                        ?.GetAttributeValue("content", string.Empty);
                                                if (!string.IsNullOrWhiteSpace(ogUrl))
                                                {
                                                    // A relative or malformed og:url makes this
                                                    // constructor throw, which sends this link to the
                                                    // catch below with nothing added.
                                                    Uri siteUriTemp = new Uri(ogUrl);
                                                    data.Host = siteUriTemp.Host;
                                                }

                                                // Title falls back from og:title to twitter:title to
                                                // the <title> element. The chosen text is
                                                // HTML-decoded, so entities such as &amp; become
                                                // characters.
                                                data.Title = htmlDoc.DocumentNode?
                                                                        .SelectSingleNode("//meta[@property='og:title']")
                                                                        ?.GetAttributeValue("content", string.Empty);
                                                if (string.IsNullOrWhiteSpace(data.Title))
                                                {
                                                    data.Title = htmlDoc.DocumentNode?
                                                                            .SelectSingleNode("//meta[@name='twitter:title']")
                                                                            ?.GetAttributeValue("content", string.Empty);
                                                    if (string.IsNullOrWhiteSpace(data.Title))
                                                    {
                                                        HtmlNode titleNode = htmlDoc.DocumentNode.SelectSingleNode("//title");
                                                        if(titleNode != null)
                                                        {
                                                            data.Title = titleNode.InnerText;
                                                        }
                                                    }
                                                }
                                                if (!string.IsNullOrWhiteSpace(data.Title))
                                                {
                                                    data.Title = WebUtility.HtmlDecode(data.Title);
                                                }

                                                // Description follows the same order:
                                                // og:description, then twitter:description, then the
                                                // plain description meta tag.
                                                data.Description = htmlDoc.DocumentNode?
                                                                            .SelectSingleNode("//meta[@property='og:description']")
                                                                            ?.GetAttributeValue("content", string.Empty);
                                                if (string.IsNullOrWhiteSpace(data.Description))
                                                {
                                                    data.Description = htmlDoc.DocumentNode?
                                                                                .SelectSingleNode("//meta[@name='twitter:description']")
                                                                                ?.GetAttributeValue("content", string.Empty);
                                                    if (string.IsNullOrWhiteSpace(data.Description))
                                                    {
                                                        data.Description = htmlDoc.DocumentNode?
                                                                                    .SelectSingleNode("//meta[@name='description']")
                                                                                    ?.GetAttributeValue("content", string.Empty);
                                                    }
                                                }
                                                if (!string.IsNullOrWhiteSpace(data.Description))
                                                {
                                                    data.Description = WebUtility.HtmlDecode(data.Description);
                                                }

                                                // Image falls back from og:image to twitter:image to
                                                // a link element with rel image_src, reading href in
                                                // the last case.
                                                data.Image = htmlDoc.DocumentNode?
                                                                        .SelectSingleNode("//meta[@property='og:image']")
                                                                        ?.GetAttributeValue("content", string.Empty);
                                                if (string.IsNullOrWhiteSpace(data.Image))
                                                {
                                                    data.Image = htmlDoc.DocumentNode?
                                                                            .SelectSingleNode("//meta[@name='twitter:image']")
                                                                            ?.GetAttributeValue("content", string.Empty);
                                                    if(string.IsNullOrWhiteSpace(data.Image))
                                                    {
                                                        data.Image = htmlDoc.DocumentNode?
                                                                                .SelectSingleNode("//link[@rel='image_src']")
                                                                                ?.GetAttributeValue("href", string.Empty);
                                                    }
                                                }

                                                if (string.IsNullOrWhiteSpace(data.Host))
                                                {
                                                    // Without a usable og:url, the host of the requested
                                                    // link is used.
                                                    data.Host = siteUri!.Host;
                                                }
                                                if (!string.IsNullOrWhiteSpace(data.Image)
                                                    && !data.Image.StartsWith("http", StringComparison.InvariantCultureIgnoreCase))
                                                {
                                                    data.Image = baseUrl + (data.Image.StartsWith("/", StringComparison.InvariantCultureIgnoreCase) ? string.Empty : "/") + data.Image;
                                                }

                                                if (!string.IsNullOrWhiteSpace(data.Title) || !string.IsNullOrWhiteSpace(data.Description))
                                                {
                                                    datas.Add(data);
                                                }
                                            }
                                        }
                                    }
                                }

                            }
                        }
                        catch(Exception ex)
                        {
                            // Logged at debug level with the stack trace; the exception does not
                            // stop the remaining links.
                            LogHelper.Debug(TAG, $"{ex.Message}\r\n{ex.StackTrace}");
                        }
                    }
                }
            }
            return datas;
        }

        #endregion

        #region geo

        /// <summary>
        /// Forward geocoding: asks Nominatim for at most five matches to the free-text query. Each
        /// match is mapped to a SearchGeoLocation with Ids 1, 2, 3 in result order, plus its full
        /// address, short address, name and parsed coordinates. Returns null when the response is
        /// empty, cannot be converted, or the request fails. An exception while mapping leaves the
        /// entries added so far in the returned list.
        /// </summary>
        internal async Task<List<SearchGeoLocation>?> SearchAddress(string query)
        {
            List<SearchGeoLocation>? datas = null;
            try
            {
                // en-US formatting matches the decimal point that Nominatim uses for coordinates,
                // regardless of the device culture.
                CultureInfo culture = new CultureInfo("en-US");
                // The query is URL-encoded. jsonv2 with addressdetails and namedetails supplies
                // the address and namedetails maps that Place reads.
                string url = "https://nominatim.openstreetmap.org/search?q=" + WebUtility.UrlEncode(query)
                                    + "&format=jsonv2&addressdetails=1&namedetails=1&limit=5";
                using (HttpClient httpClient = CreateHttpClient(5000, true))
                {
                    string result = await httpClient.GetStringAsync(url);
                    if (!string.IsNullOrWhiteSpace(result))
                    {
                        List<Place>? places = JsonHelper.ConvertToObject<List<Place>>(result);
                        if (places != null)
                        {
                            long id = 1;
                            datas = new List<SearchGeoLocation>();
                            foreach (var place in places)
                            {
                                datas.Add(new SearchGeoLocation()
                                {
                                    Id = id,
                                    Icon = place.Icon,
                                    Country = place.Address?.GetValueOrDefault("country"),
                                    Address = GetAddressAddress(place, true),
                                    Name = GetAddressName(place, null, culture),
                                    ShortAddress = GetAddressAddress(place, false),
                                    Lat = Convert.ToDouble(place.Lat, culture.NumberFormat),
                                    Long = Convert.ToDouble(place.Lon, culture.NumberFormat),
                                });
                                id++;
                            }
                        }
                    }
                }
            }
            catch (Exception ex)
            {
                LogHelper.Error("SearchAddress", ex.Message);
            }
            return datas;
        }

        /// <summary>
        /// Reverse geocoding: looks up the given coordinates and writes the short address and a
        /// display name onto the same location object, which is then returned. If the request fails
        /// or the response is empty, the location is returned unchanged.
        /// </summary>
        internal async Task<GeoLocation> GetAddress(GeoLocation location)
        {
            try
            {
                CultureInfo culture = new CultureInfo("en-US");
                // Coordinates are written with en-US formatting so the query always uses a decimal
                // point.
                string url = "https://nominatim.openstreetmap.org/reverse?format=jsonv2&lat=" + location.Lat.ToString(culture.NumberFormat) + "&lon=" + location.Long.ToString(culture.NumberFormat)
                                    + "&addressdetails=1&namedetails=1";
                using (HttpClient httpClient = CreateHttpClient(5000, true))
                {
                    string result = await httpClient.GetStringAsync(url);
                    if (!string.IsNullOrWhiteSpace(result))
                    {
                        Place place = JsonHelper.ConvertToObject<Place>(result)!;
                        if (place != null)
                        {
                            location.Address = GetAddressAddress(place, false);
                            // The location is passed in so a nameless place is labelled with the
                            // caller's own coordinates rather than those parsed from the reply.
                            location.Name = GetAddressName(place, location, culture);
                        }
                    }
                }
            }
            catch (Exception ex)
            {
                LogHelper.Error("GetAddress", ex.Message);
            }
            return location;
        }

        #endregion
    }
}
