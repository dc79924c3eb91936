/*
 * Which kind of owner a picture belongs to: a user, a group or a broadcast.
 */
namespace Torrobex.Common
{
    internal enum UserImageType
    {
        User,
        Group,
        Broadcast
    }
}
