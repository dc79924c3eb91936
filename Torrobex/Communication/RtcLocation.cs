using Newtonsoft.Json;
using System.Reflection;
using Torrobex.Shared;

namespace Torrobex.Communication {
    /// <summary>
    /// Location-sharing message: Allowed carries the permission, Desktop flags a desktop peer, and
    /// Location holds the position.
    /// </summary>
    internal class RtcLocation {
        [Obfuscation(Exclude = true)]
        public bool Allowed { get; set; }
        [Obfuscation(Exclude = true)]
        public bool Desktop { get; set; }
        [Obfuscation(Exclude = true)]
        public GeoLocation Location { get; set; }
    }
}
