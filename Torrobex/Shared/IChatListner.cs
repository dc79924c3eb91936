using Torrobex.Communication;

namespace Torrobex.Shared
{
    /// <summary>
    /// Callbacks from the chat service to an open chat screen; IsReaded lets the service ask
    /// whether the screen counts messages as read.
    /// </summary>
    interface IChatListner
    {
        void OnNewMessage(bool playNotification);

        void OnMessageStateChanged(MessageState state, bool playNotification);

        void OnStartWriting(string friendId);

        void OnStopWriting();

        /// <summary>
        /// timeTicks reports progress of a media transfer; isSender tells upload from download.
        /// </summary>
        void OnProgress(MessageType type, long timeTicks, bool isSender);

        void OnDesktop();

        bool IsReaded();
    }
    
}
