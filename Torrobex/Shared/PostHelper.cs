/*
 * Looks up the post listener for a peer's profile through CommHelper, always with an empty group
 * id. It uses this to tell whether that profile is on screen and to pass it post changes.
 */
using System;
using Torrobex.Communication;
using Torrobex.Logs;

namespace Torrobex.Shared
{
    internal static class PostHelper
    {
        private static readonly string TAG = "ChatHelper";

        internal static bool IsProfileVisible(PeerUsers users, bool ignoreActive)
        {
            IPostListner? typedComm = CommHelper.GetTypedComm<IPostListner>(users, string.Empty, ignoreActive);
            return typedComm != null;
        }

        internal static void OnPostsChanged(PeerUsers users)
        {
            try
            {
                // A missing listener makes this a no-op; listener exceptions are logged, not
                // rethrown.
                IPostListner? typedComm = CommHelper.GetTypedComm<IPostListner>(users, string.Empty, false);
                if (typedComm != null)
                {
                    typedComm.OnPostsChanged();
                }
            }
            catch (Exception ex)
            {
                LogHelper.Error(TAG + " - OnPostsChanged", ex.Message);
            }
        }
    }
}
