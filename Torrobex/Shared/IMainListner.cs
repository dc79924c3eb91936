namespace Torrobex.Shared
{
    /// <summary>
    /// Callbacks to the main screen, keyed by the account's user id.
    /// </summary>
    internal interface IMainListner
    {
        void OnNewMessage(string userId);

        void OnPostsChanged(string userId);

        void OnProfileReceived(string userId);

        void OnMessageStateChanged(string userId);

        /// <summary>
        /// newFinishedFriends marks that some invites turned into friendships.
        /// </summary>
        void OnInvites(System.Collections.Generic.HashSet<string> invites, bool newFinishedFriends);
    }
}
