/*
 * Reply shape with a success flag and an error text.
 */
namespace Torrobex.Communication
{
    [System.Reflection.Obfuscation(Exclude = false)]
    public class Ack
    {
        [System.Reflection.Obfuscation(Exclude = true)]
        public bool Success { get; set; }
        [System.Reflection.Obfuscation(Exclude = true)]
        public string Error { get; set; }
    }
}
