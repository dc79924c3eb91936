/*
 * Permission kinds numbered from 1, so the default value zero names none of them.
 */
namespace Torrobex.Common
{
    internal enum PermissionResults
    {
        Disk = 1,
        Video = 2,
        Camera = 3,
        Microphone = 4,
        ForgroundLocation = 5,
        BackgroundLocation = 6,
        Notifications = 7
    }
}
