/*
 * Connection states: none, disconnected, or the kind of link in use (Wifi, MobileData, Roaming).
 * None is the zero value, so it is the default.
 */
using System.Reflection;

namespace Torrobex.Communication
{
    [Obfuscation(Exclude = false)]
    internal enum ConnectState
    {
        [Obfuscation(Exclude = true)]
        None,
        [Obfuscation(Exclude = true)]
        Disconnected,
        [Obfuscation(Exclude = true)]
        Wifi,
        [Obfuscation(Exclude = true)]
        MobileData,
        [Obfuscation(Exclude = true)]
        Roaming
    }
}
