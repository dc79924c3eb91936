/*
 * Image formats an image can be tagged with. Unknown is the zero value, so an unset field of this
 * type reads as Unknown.
 */
using System.Reflection;

namespace Torrobex.Common
{
    [Obfuscation(Exclude = false)]
    internal enum ImageType
    {
        [Obfuscation(Exclude = true)]
        Unknown,
        [Obfuscation(Exclude = true)]
        JPEG,
        [Obfuscation(Exclude = true)]
        PNG,
        [Obfuscation(Exclude = true)]
        GIF,
        [Obfuscation(Exclude = true)]
        BMP,
        [Obfuscation(Exclude = true)]
        TIFF
    }
}
