/*
 * Invite states numbered from 1, so the default value zero matches none of them.
 */
using System.Reflection;

namespace Torrobex.Communication
{
    internal enum InviteType
    {
        [Obfuscation(Exclude = true)]
        NewInvite = 1,
        [Obfuscation(Exclude = true)]
        Accepted = 2,
        [Obfuscation(Exclude = true)]
        NotAccepted = 3
    }
}
