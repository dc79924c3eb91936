/*
 * Outcomes a call attempt can report: success, self and offline cases, membership failures and
 * connection failures.
 */
using System.Reflection;

namespace Torrobex.Communication
{
    [Obfuscation(Exclude = false)]
    public enum CallResult
    {
        Self,
        Error,
        Success,
        Offline,
        ClientError,
        SelfOffline,
        NoGroupMember,
        NotInFriendsList,
        NoConnection
    }
}
