/*
 * Named strings for communication: function names, client header and agent values, a sync name and
 * a default profile picture URL. The fields are static but not readonly, so they can be
 * reassigned.
 */
namespace Torrobex.Communication
{
    internal static class CommConsts
    {
        #region Members

        internal static string Sync = "Sync";
        internal static string Agent = "Peer'Em";
        internal static string Header = "Client";
        internal static string WebMessageFunction = "WebMessage";
        internal static string ReceiveFunction = "ReceiveMessage";
        internal static string TwitterDefaultProfile = "https://abs.twimg.com/sticky/default_profile_images/default_profile_normal.png";
        #endregion

    }
}
