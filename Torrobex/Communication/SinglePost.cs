/*
 * A single post record with ids, author name and picture, the text and three time values. RowId
 * and Raw are internal, and every other member is public.
 */
namespace Torrobex.Communication
{
    [System.Reflection.Obfuscation(Exclude = false)]
    public class SinglePost
    {
        internal int RowId { get; set; }
        internal object Raw { get; set; }
        [System.Reflection.Obfuscation(Exclude = true)]
        public string PostId { get; set; }
        [System.Reflection.Obfuscation(Exclude = true)]
        public string Id { get; set; }
        [System.Reflection.Obfuscation(Exclude = true)]
        public string FriendId { get; set; }
        [System.Reflection.Obfuscation(Exclude = true)]
        public string Name { get; set; }
        [System.Reflection.Obfuscation(Exclude = true)]
        public string Picture { get; set; }
        [System.Reflection.Obfuscation(Exclude = true)]
        public string Post { get; set; }
        [System.Reflection.Obfuscation(Exclude = true)]
        public long CreateTime { get; set; }
        [System.Reflection.Obfuscation(Exclude = true)]
        public long WriteTime { get; set; }
        [System.Reflection.Obfuscation(Exclude = true)]
        public long Timestamp { get; set; }
        /// <summary>
        /// Is there a read receipt?
        /// </summary>
        [System.Reflection.Obfuscation(Exclude = true)]
        public long Readed { get; set; }
    }
}
