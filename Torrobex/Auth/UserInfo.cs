/*
 * Holds one stored account: provider, tokens, display data, and the Secret that tells which device
 * the account belongs to. SetId derives Id through Crypt.CreateUserId from the provider and the
 * provider id. AccountName is normalized on every set, and ToString lists every field, tokens
 * included.
 */
using Torrobex.Resources.Strings;
using Torrobex.Security;
using Torrobex.Shared;
using Torrobex.Communication;
using System;
using System.Security.Claims;
using Xamarin.Essentials;

namespace Torrobex.Auth
{
    internal class UserInfo
    {
        private string accountName;

        // This will be the database key so be careful with context menu
        [System.Reflection.Obfuscation(Exclude = true)]
        public string Id { get; set; }
        [System.Reflection.Obfuscation(Exclude = true)]
        public string Name { get; set; }
        [System.Reflection.Obfuscation(Exclude = true)]
        public bool Online { get; set; } = true;
        /// <summary>
        /// UTC
        /// </summary>
        [System.Reflection.Obfuscation(Exclude = true)]
        public long Expires { get; set; }
        [System.Reflection.Obfuscation(Exclude = true)]
        public string State { get; set; } // Provider State - Just for information
        /// <summary>
        /// User has selected this profile to login after start
        /// </summary>
        [System.Reflection.Obfuscation(Exclude = true)]
        public bool Selected { get; set; }

        /// <summary>
        /// Identifier for devices. Set to DeviceId for this device
        /// </summary>
        [System.Reflection.Obfuscation(Exclude = true)]
        public string Secret { get; set; }

        [System.Reflection.Obfuscation(Exclude = true)]
        public string Picture { get; set; }
        /// <summary>
        /// Reference to the media file
        /// </summary>
        [System.Reflection.Obfuscation(Exclude = true)]
        public string CoverImage { get; set; }
        [System.Reflection.Obfuscation(Exclude = true)]
        public string AccessToken { get; set; }
        [System.Reflection.Obfuscation(Exclude = true)]
        public string AccountName 
        {
            get 
            {
                return accountName; 
            }
            set 
            {
                SetAccountName(value);  
            }
        }
        [System.Reflection.Obfuscation(Exclude = true)]
        public string RefreshToken { get; set; }
        [System.Reflection.Obfuscation(Exclude = true)]
        public AuthProviders Provider { get; set; }
        [System.Reflection.Obfuscation(Exclude = true)]
        public string AccessTokenSecret { get; set; }

        /// <summary>
        /// Trims the value, and null, empty or whitespace-only values become empty. Example: " X "
        /// becomes "X".
        /// </summary>
        private void SetAccountName(string value)
        {
            this.accountName = string.IsNullOrWhiteSpace(value) ? string.Empty : value.Trim();
        }

        /// <summary>
        /// Overwrites Id, so a changed provider or provider id needs another call.
        /// </summary>
        internal void SetId(AuthProviders provider, string providerId)
        {
            this.Id = Crypt.CreateUserId(provider, providerId);
        }

        /// <summary>
        /// Some debugging stuff...
        /// </summary>
        /// <returns></returns>
        public override string ToString()
        {
            // Expires is read as ticks. The resulting DateTime has unspecified kind, which
            // ToLocalTime treats as UTC, matching the "(UTC)" label.
            var dt = new DateTime(Expires);
            return string.Format("Id: {0}, Name: {1}, Provider: {2}, AccountName: {3}, Picture: {4}, Expires: {5} (UTC) - {6} (local), AccessToken: {7}, RefreshToken: {8}, AccessTokenSecret: {9}, Secret: {10}, Online: {11}, State: {12}",
                Id, Name, Provider, AccountName, Picture, dt, dt.ToLocalTime(), AccessToken, RefreshToken, AccessTokenSecret, Secret, Online, State);
        }
    }
}
