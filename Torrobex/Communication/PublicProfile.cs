/*
 * A ShortProfile extended with details, a relationship type and a list of posts.
 */
using System.Collections.Generic;

namespace Torrobex.Communication
{
    internal class PublicProfile : ShortProfile
    {
        [System.Reflection.Obfuscation(Exclude = true)]
        public ProfileDetails Details { get; set; }
        [System.Reflection.Obfuscation(Exclude = true)]
        public RelationshipType Relationship { get; set; }

        #region History
        [System.Reflection.Obfuscation(Exclude = true)]
        public List<SinglePost> Posts { get; set; }
        #endregion
    }
}
