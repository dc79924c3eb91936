/*
 * Plain data record with public read-write properties for a number, an id, a name, an active flag
 * and two long values. It has no behavior; callers set and read every field.
 */
using System.Reflection;

namespace Torrobex.Shared
{
    internal class Desktop
    {
        [Obfuscation(Exclude = true)]
        public int Code { get; set; }
        [Obfuscation(Exclude = true)]
        public string Id { get; set; }
        [Obfuscation(Exclude = true)]
        public long Valid { get; set; }
        [Obfuscation(Exclude = true)]
        public bool Active { get; set; }
        [Obfuscation(Exclude = true)]
        public string Name { get; set; }
        [Obfuscation(Exclude = true)]
        public long Timeticks { get; set; }
    }
}
