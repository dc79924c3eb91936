using Android.App;

using Torrobex.Shared;

namespace Torrobex.Services
{
    /// <summary>
    /// These values are fixed numbers for notification actions, so renumbering changes what an
    /// existing action maps to.
    /// </summary>
    enum NotifyFunction
    {
        Reply = 1,
        MarkAsReaded = 2
    }

    interface IServiceListner
    {
        void Stop();

        /// <summary>
        /// IsCall lets the service tell a call's foreground state apart from the ordinary one.
        /// </summary>
        void StopFromForeground(bool IsCall);

        void InitializeService(string MustCheckConnectedUserId);

        void StartToForeground(int NotificationId, Notification Notification, bool IsCall);
    }
}
