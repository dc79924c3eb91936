/*
 * Empty base class whose only content is deriving from Java.Lang.Object.
 */
namespace Torrobex.Shared
{
    internal class BaseClass : Java.Lang.Object
    {
    }
}
