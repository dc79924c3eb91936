/*
 * Result data holding news, an ads flag, accepted users, and two keyed maps: one of id sets, one
 * of invite profile sets. No property is initialized, so every collection is null until it is
 * assigned.
 */
using System.Collections.Generic;
using Xamarin.Essentials;

namespace Torrobex.Communication
{
    internal class HelloResult
    {
        #region Properties

        [System.Reflection.Obfuscation(Exclude = true)]
        public List<News> News { get; set; }
        [System.Reflection.Obfuscation(Exclude = true)]
        public bool CanShowAds { get; set; }
        [System.Reflection.Obfuscation(Exclude = true)]
        public List<AcceptedUser> AcceptedUsers { get; set; }
        [System.Reflection.Obfuscation(Exclude = true)]
        public Dictionary<string, HashSet<string>> MustConnects { get; set; }
        /// <summary>
        /// InviteProfile does not override Equals, so each set compares its items by reference.
        /// </summary>
        [System.Reflection.Obfuscation(Exclude = true)]
        public Dictionary<string, HashSet<InviteProfile>> Invites { get; set; }

        #endregion

        #region Ctor

        public HelloResult()
        {
        }

        #endregion
    }
}
