/*
 * Defines the JSON data contracts for mobile client requests and responses, validation and
 * configuration records, WebRTC signaling payloads, peer addressing and geolocation. Most types
 * are plain property bags that a serializer fills and reads. PeerUsers carries the user and friend
 * pair and its "UserId_FriendId" string form, and RtcMessage extends it with a type, peer kind,
 * payload and routing types. GeoLocation keeps its two coordinates and their combined text in step
 * through its property setters, so assigning either form updates the other when the text parses.
 */
using System;
using System.Collections.Generic;
using System.Reflection;

using Newtonsoft.Json;


namespace Torrobex.Communication
{
    internal class MobileRequest
    {
        [Obfuscation(Exclude = true)]
        public string Id { get; set; }
        [Obfuscation(Exclude = true)]
        public RequestType Type { get; set; }
        /// <summary>
        /// Values are typed object?, so after deserialization each holds whatever the serializer
        /// produces for that JSON value rather than one fixed type.
        /// </summary>
        [Obfuscation(Exclude = true)]
        public Dictionary<string, object?> Parameters { get; set; }
    }

    internal class MobileResponse
    {
        [Obfuscation(Exclude = true)]
        public string Id { get; set; }
        [Obfuscation(Exclude = true)]
        public object? Value { get; set; }
        [Obfuscation(Exclude = true)]
        public ResponseType Type { get; set; }
    }

    [Obfuscation(Exclude = false)]
    public class Validation
    {
        [Obfuscation(Exclude = true)]
        public string Id { get; set; }
        [Obfuscation(Exclude = true)]
        public long Valid { get; set; }
        [Obfuscation(Exclude = true)]
        public string Code { get; set; }
        [Obfuscation(Exclude = true)]
        public string Hash { get; set; }
        [Obfuscation(Exclude = true)]
        public string Description { get; set; }
    }

    [Obfuscation(Exclude = false)]
    public class SecConfig
    {
        [Obfuscation(Exclude = true)]
        public string IV { get; set; }
        [Obfuscation(Exclude = true)]
        public string Pass { get; set; }
        [Obfuscation(Exclude = true)]
        public string TenorKey { get; set; }
    }

    [Obfuscation(Exclude = false)]
    public class ExtendedConfig
    {
        /// <summary>
        /// IceServerConfig does not override Equals or GetHashCode, so this set compares entries by
        /// reference and keeps two servers with the same Url.
        /// </summary>
        [Obfuscation(Exclude = true)]
        public HashSet<IceServerConfig> IceServers { get; set; }
    }

    [Obfuscation(Exclude = false)]
    public class IceServerConfig
    {
        [Obfuscation(Exclude = true)]
        public string Url { get; set; }
        [Obfuscation(Exclude = true)]
        public string Username { get; set; }
        [Obfuscation(Exclude = true)]
        public string Password { get; set; }

        public override string ToString()
        {
            return $"IceServerConfig: Url={Url}, Username={Username}, Password={Password}";
        }
    }

    [Obfuscation(Exclude = false)]
    public class IcePayload
    {
        /// <summary>
        /// The JsonProperty names make the JSON keys lowercase (label, id, candidate) while the C#
        /// property names stay capitalized.
        /// </summary>
        [JsonProperty("label")]
        [Obfuscation(Exclude = true)]
        public int Label { get; set; }
        [JsonProperty("id")]
        [Obfuscation(Exclude = true)]
        public string Id { get; set; }
        [JsonProperty("candidate")]
        [Obfuscation(Exclude = true)]
        public string Candidate { get; set; }

        public override string ToString()
        {
            return $"IcePayload:\r\nLabel={Label}, Id={Id}, Candidate={Candidate}";
        }
    }

    [Obfuscation(Exclude = false)]
    public class SdpPayload
    {
        /// <summary>
        /// Serialized under the lowercase keys sdp and type.
        /// </summary>
        [JsonProperty("sdp")]
        [Obfuscation(Exclude = true)]
        public string Sdp { get; set; }
        [JsonProperty("type")]
        [Obfuscation(Exclude = true)]
        public string Type { get; set; }

        public override string ToString()
        {
            return $"SdpPayload:\r\nSdp={Sdp}\r\nType={Type}";
        }
    }

    [Obfuscation(Exclude = false)]
    public class PeerUsers
    {
        [Obfuscation(Exclude = true)]
        public string UserId { get; set; }
        [Obfuscation(Exclude = true)]
        public string FriendId { get; set; }

        /// <summary>
        /// Expects exactly "UserId_FriendId". An id that itself contains '_' gives more than two
        /// parts and returns null.
        /// </summary>
        public static PeerUsers? FromString(string userIds)
        {
            PeerUsers? peer = null;
            // For example "a_b" gives UserId a and FriendId b, "ab" gives one part and so null,
            // and "a_" gives two parts with an empty FriendId. A null argument throws here.
            string[] parts = userIds.Split('_');
            if (parts.Length == 2)
            {
                peer = new PeerUsers
                {
                    UserId = parts[0],
                    FriendId = parts[1]
                };
            }
            return peer;
        }

        /// <summary>
        /// Same format FromString parses, and the one used for cache file names and data id
        /// prefixes.
        /// </summary>
        public override string ToString()
        {
            // A null id concatenates as empty text, so a pair with a null UserId and FriendId b
            // gives "_b".
            return UserId + "_" + FriendId;
        }
    }

    [Obfuscation(Exclude = false)]
    public class RtcMessage : PeerUsers
    {
        [Obfuscation(Exclude = true)]
        public RtcType Type { get; set; }
        [Obfuscation(Exclude = true)]
        public PeerType Peer { get; set; }
        /// <summary>
        /// ToString prints this through its own ToString, so IcePayload and SdpPayload values show
        /// their fields in the output.
        /// </summary>
        [Obfuscation(Exclude = true)]
        public object? Payload { get; set; }
        [Obfuscation(Exclude = true)]
        public TargetTypes TargetType { get; set; }
        [Obfuscation(Exclude = true)]
        public SourceTypes SourceType { get; set; }

        public override string ToString()
        {
            // UserId is labelled as the receiver and FriendId as the sender.
            return $"RtcMessage:\r\nToUserId={UserId}\r\nFromUserId={FriendId}\r\nType={Type}\r\nPeer={Peer}\r\nPayload={Payload}";
        }
    }

    [Obfuscation(Exclude = false)]
    public class GeoLocation
    {
        /// <summary>
        /// Backing fields for the three coordinate properties. latlong stays null until a
        /// coordinate or LatLong is assigned.
        /// </summary>
        private string latlong;
        private double latitude;
        private double longitude;

        /// <summary>
        /// Formatting uses the en-US culture, so the decimal separator is always '.' and the ','
        /// separator stays unambiguous, e.g. 48.1,11.5.
        /// </summary>
        private void CreateLatLong()
        {
            System.Globalization.CultureInfo isoCountryCode = new("en-US");
            latlong = latitude.ToString(isoCountryCode.NumberFormat) + "," + longitude.ToString(isoCountryCode.NumberFormat);
        }

        private void SetLatLong(string latLong)
        {
            // The raw text is kept first. If it is blank or does not split into exactly two parts,
            // it stays as given and Lat and Long keep their old values, e.g. "48.1" leaves both
            // coordinates unchanged.
            latlong = latLong;
            if (!string.IsNullOrWhiteSpace(latLong))
            {
                System.Globalization.CultureInfo isoCountryCode = new("en-US");
                string[] latLongParts = latLong.Split(',');
                if (latLongParts.Length == 2)
                {
                    // Assigning Lat and Long rebuilds latlong, so the stored text ends up in the
                    // normalized en-US form.
                    Lat = Convert.ToDouble(latLongParts[0], isoCountryCode.NumberFormat);
                    Long = Convert.ToDouble(latLongParts[1], isoCountryCode.NumberFormat);
                }
            }
        }

        [Obfuscation(Exclude = true)]
        public string Name { get; set; }
        [Obfuscation(Exclude = true)]
        public string Address { get; set; }
        [Obfuscation(Exclude = true)]
        public double Lat
        {
            get { return latitude; }
            set
            {
                // Each coordinate assignment rebuilds latlong, so LatLong matches the coordinates
                // after every Lat or Long set.
                latitude = value;
                CreateLatLong();
            }
        }
        [Obfuscation(Exclude = true)]
        public double Long
        {
            get { return longitude; }
            set
            {
                longitude = value;
                CreateLatLong();
            }
        }
        [Obfuscation(Exclude = true)]
        public string LatLong
        {
            get { return latlong; }
            set
            {
                SetLatLong(value);
            }
        }

        /// <summary>
        /// Name and LatLong are appended without URL encoding.
        /// </summary>
        internal static string LocationClickUrl(string Name, string LatLong)
        {
            return @"https://maps.google.com/?q=" + Name + "@" + LatLong;
        }
    }
}
