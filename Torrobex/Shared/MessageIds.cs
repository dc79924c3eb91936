namespace Torrobex.Shared
{
    /// <summary>
    /// Class to handle message replies
    /// </summary>
    internal class MessageIds
    {
        internal string MessageId { get; set; }
        /// <summary>
        /// True only once MessageId holds a non-blank value; null, empty and whitespace all count
        /// as not ready.
        /// </summary>
        internal bool Ready { get { return !string.IsNullOrWhiteSpace(MessageId); } }
    }
}
