using System;
using System.Security.Cryptography;
using System.Text;
using Torrobex.Communication;

namespace Torrobex.Security
{
    /// <summary>
    /// Ids and hashes (lower-case hex, so they fit in file names and comma lists) and AES for
    /// the texts the app writes to files or gets from the server.
    /// </summary>
    internal static class Crypt
    {
        // AES-256 keys derived in code: one for the app's own files, one for what the server sends.
        private static readonly byte[] localKey = SHA256.HashData(Encoding.UTF8.GetBytes("Torrobex.Security.Crypt.Local"));
        private static readonly byte[] comKey = SHA256.HashData(Encoding.UTF8.GetBytes("Torrobex.Security.Crypt.Com"));

        internal static string HashIt(string text) => Convert.ToHexStringLower(SHA256.HashData(Encoding.UTF8.GetBytes(text)));

        internal static string StrMD5(string text) => Convert.ToHexStringLower(MD5.HashData(Encoding.UTF8.GetBytes(text)));

        /// <summary>
        /// One way and stable: the same e-mail or phone number always gives the same id part.
        /// </summary>
        internal static string EncryptStringId(string id) => HashIt(id);

        /// <summary>
        /// The same provider id under another provider gives another user id.
        /// </summary>
        internal static string CreateUserId(AuthProviders provider, string providerId) => HashIt($"{provider}:{providerId}");

        /// <summary>
        /// Base64 of a random IV followed by the AES-CBC cipher text.
        /// </summary>
        internal static string EncString(string text) => Encrypt(localKey, text);

        internal static string DecString(string encrypted) => Decrypt(localKey, encrypted);

        internal static string DecryptStringCom(string encrypted) => Decrypt(comKey, encrypted);

        /// <summary>
        /// The desktop scans the user id, encrypted as the app's files are.
        /// </summary>
        internal static string CreateQRString(string userId) => EncString(userId);

        private static string Encrypt(byte[] key, string text)
        {
            using Aes aes = Aes.Create();
            aes.Key = key;
            byte[] cipher = aes.EncryptCbc(Encoding.UTF8.GetBytes(text), aes.IV);
            byte[] result = new byte[aes.IV.Length + cipher.Length];
            aes.IV.CopyTo(result, 0);
            cipher.CopyTo(result, aes.IV.Length);
            return Convert.ToBase64String(result);
        }

        private static string Decrypt(byte[] key, string encrypted)
        {
            byte[] data = Convert.FromBase64String(encrypted);
            using Aes aes = Aes.Create();
            aes.Key = key;
            return Encoding.UTF8.GetString(aes.DecryptCbc(data.AsSpan(16), data.AsSpan(0, 16)));
        }
    }
}
