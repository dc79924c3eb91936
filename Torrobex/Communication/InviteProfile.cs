/*
 * InviteLink pairs a link id with its text. InviteProfile extends ShortProfile with a finished
 * flag, a TimeTicks value and the invite kind.
 */
using Torrobex.Resources.Strings;
using Torrobex.Shared;

namespace Torrobex.Communication
{
    internal class InviteLink
    {
        [System.Reflection.Obfuscation(Exclude = true)]
        public string LinkId { get; set; }
        [System.Reflection.Obfuscation(Exclude = true)]
        public string LinkText { get; set; }
    }

    internal class InviteProfile : ShortProfile
    {
        [System.Reflection.Obfuscation(Exclude = true)]
        public bool Finished { get; set; }
        [System.Reflection.Obfuscation(Exclude = true)]
        public long TimeTicks { get; set; }
        [System.Reflection.Obfuscation(Exclude = true)]
        public InviteType InviteType { get; set; }
    }
}
