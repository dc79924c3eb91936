/*
 * A GeoLocation extended with the extra fields that an address search result shows.
 */
using Torrobex.Communication;

namespace Torrobex.Shared
{
    internal class SearchGeoLocation : GeoLocation
    {
        internal long Id { get; set; }
        internal string? Icon { get; set; }
        internal string? Country { get; set; }
        internal string? ShortAddress { get; set; }
    }
}
