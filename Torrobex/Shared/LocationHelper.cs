/*
 * Delivers a location update to the active comm for these users when it implements
 * ILocationListner. It also delivers the update to the Home listener when the update is about the
 * signed-in user.
 */
using System;
using Torrobex.Logs;
using Torrobex.Communication;

namespace Torrobex.Shared
{
    internal static class LocationHelper
    {
        static readonly string TAG = "LocationHelper";

        internal static ILocationListner Home { get; set; }

        internal static void OnLocation(PeerUsers users, GeoLocation location, bool allowed, bool desktop)
        {
            try
            {
                if (CommHelper.GetTypedComm<ILocationListner>(users, string.Empty, false) is ILocationListner targetComm)
                {
                    targetComm.OnLocation(users, location, allowed, desktop);
                }
            }
            catch (Exception ex)
            {
                LogHelper.Error(TAG + " - OnLocation - Comm", ex.Message);
            }

            // This uses a separate try block, so an exception in the comm listener still lets Home
            // receive the update.
            try
            {
                if (Home is ILocationListner home && Globals.User.Id == users.UserId)
                {
                    home.OnLocation(users, location, allowed, desktop);
                }
            }
            catch (Exception ex)
            {
                LogHelper.Error(TAG + " - OnLocation - Home", ex.Message);
            }
        }
    }
}
