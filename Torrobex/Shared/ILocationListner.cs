using Torrobex.Communication;

namespace Torrobex.Shared
{
    internal interface ILocationListner
    {
        /// <summary>
        /// allowed says whether sharing was permitted; desktop marks a location from the desktop
        /// client.
        /// </summary>
        void OnLocation(PeerUsers users, GeoLocation location, bool allowed, bool desktop);
    }
}
