/*
 * Extends ShortProfile with a numeric profile id, two long tick values and a confirmation flag. It
 * holds no logic beyond these public auto-properties.
 */
using System.Reflection;
using Torrobex.Communication;

namespace Torrobex.Shared
{
    /// <summary>
    /// Class for the overview of friends
    /// </summary>
    [Obfuscation(Exclude = false)]
    public class FriendsOverview : ShortProfile
    {
        [Obfuscation(Exclude = true)]
        public int ProfileId { get; set; }
        [Obfuscation(Exclude = true)]
        public long TimeTicks { get; set; }
        [Obfuscation(Exclude = true)]
        public long LastOnline { get; set; }
        [Obfuscation(Exclude = true)]
        public bool NeedsConfirm { get; set; }
    }
}
