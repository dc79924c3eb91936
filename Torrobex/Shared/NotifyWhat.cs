/*
 * Holds one notification's choices: its id and category, whether to show it, flash the LED, play a
 * sound with a tone, or vibrate.
 */
namespace Torrobex.Shared
{
    internal class NotifyWhat
    {
        internal int Id { get; set; }
        internal bool LED { get; set; }
        internal bool Show { get; set; }
        internal bool Sound { get; set; }
        internal string Tone { get; set; }
        internal bool Vibrate { get; set; }
        internal NotificationType Category { get; set; }
    }
}
