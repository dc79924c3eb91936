using Torrobex.Communication;

namespace Torrobex.Shared
{
    /// <summary>
    /// Class for the overview of locations
    /// </summary>
    internal class ExtendedLocation : ShortProfile
    {
        /// <summary>
        /// Distance is computed per entry and Location is the point it was measured against.
        /// </summary>
        internal double Distance { get; set; }
        internal GeoLocation Location { get; set; }
    }
}
