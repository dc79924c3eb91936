/*
 * Compact profile record whose Name prefers a non-blank CustomName over the stored name.
 */
namespace Torrobex.Communication
{
    [System.Reflection.Obfuscation(Exclude = false)]
    public class ShortProfile
    {
        private string name;

        [System.Reflection.Obfuscation(Exclude = true)]
        public string Id { get; set; }
        /// <summary>
        /// Setting Name writes only the stored name, so a new value stays hidden while CustomName
        /// is non-blank. Example: stored "X" with CustomName "Y" reads "Y". Once CustomName is
        /// whitespace, it reads "X" again.
        /// </summary>
        [System.Reflection.Obfuscation(Exclude = true)]
        public string Name { 
            get
            {
                if (!string.IsNullOrWhiteSpace(CustomName))
                    return CustomName;
                else
                    return name;
            }
            set
            {
                name = value;
            }
        } 
        [System.Reflection.Obfuscation(Exclude = true)]
        public string CustomName { get; set; }
        [System.Reflection.Obfuscation(Exclude = true)]
        public bool IsGroup { get; set; }
        [System.Reflection.Obfuscation(Exclude = true)]
        public string Status { get; set; }
        [System.Reflection.Obfuscation(Exclude = true)]
        public string Picture { get; set; }
        [System.Reflection.Obfuscation(Exclude = true)]
        public bool Broadcast { get; set; }
        [System.Reflection.Obfuscation(Exclude = true)]
        public bool IFollowing { get; set; }
        [System.Reflection.Obfuscation(Exclude = true)]
        public bool IsFollowing { get; set; }
        [System.Reflection.Obfuscation(Exclude = true)]
        public string CoverImage { get; set; }
        [System.Reflection.Obfuscation(Exclude = true)]
        public bool CanGetLocation { get; set; }
        [System.Reflection.Obfuscation(Exclude = true)]
        public bool AllowedMeLocation { get; set; }
    }
}
