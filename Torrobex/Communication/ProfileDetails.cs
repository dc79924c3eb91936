/*
 * Optional personal details of a profile. GetMapAddress turns the multi-line address into one
 * comma-separated line.
 */
using System;

namespace Torrobex.Communication
{
    [System.Reflection.Obfuscation(Exclude = false)]
    public class ProfileDetails
    {
        [System.Reflection.Obfuscation(Exclude = true)]
        public string Email { get; set; }
        [System.Reflection.Obfuscation(Exclude = true)]
        public string Music { get; set; }
        [System.Reflection.Obfuscation(Exclude = true)]
        public string Hobbys { get; set; }
        [System.Reflection.Obfuscation(Exclude = true)]
        public string Phone1 { get; set; }
        [System.Reflection.Obfuscation(Exclude = true)]
        public string Phone2 { get; set; }
        [System.Reflection.Obfuscation(Exclude = true)]
        public long Birthday { get; set; }
        [System.Reflection.Obfuscation(Exclude = true)]
        public string Address { get; set; }
        [System.Reflection.Obfuscation(Exclude = true)]
        public string Homepage { get; set; }
        [System.Reflection.Obfuscation(Exclude = true)]
        public string ThisAndThat { get; set; }

        /// <summary>
        /// Trims the address, removes carriage returns, splits on line feeds and joins the
        /// non-blank lines with ", ". The pieces themselves are not trimmed. Example: "Line
        /// A\r\n\r\nLine B" gives "Line A, Line B". A blank address returns empty.
        /// </summary>
        public string GetMapAddress()
        {
            string result = string.Empty;
            if (!string.IsNullOrWhiteSpace(Address))
            {
                string[] addressPieces = Address.Trim().Replace("\r", string.Empty).Split("\n");
                foreach (string addressPiece in addressPieces)
                {
                    if (!string.IsNullOrWhiteSpace(addressPiece))
                    {
                        if (!string.IsNullOrWhiteSpace(result))
                            result += ", ";

                        result += addressPiece;
                    }
                }
            }

            return result;
        }
    }
}
