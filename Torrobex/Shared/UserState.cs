/*
 * Data pair of a status string and a state id string, with no behavior.
 */
using System.Reflection;

namespace Torrobex.Shared
{
    internal class UserState
    {
        [Obfuscation(Exclude = true)]
        public string Status { get; set; }
        [Obfuscation(Exclude = true)]
        public string StateId { get; set; }
    }
}
