/*
 * Delivery state of a message: sent, readed, or not existing.
 */
using System.Reflection;

namespace Torrobex.Communication
{
    [Obfuscation(Exclude = false)]
    public enum MessageState
    {
        Sent,
        Readed,
        NotExisting
    }
}
