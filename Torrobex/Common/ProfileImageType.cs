/*
 * Which profile picture slot an image belongs to: the profile picture or the cover picture.
 */
namespace Torrobex.Common
{
    internal enum ProfileImageType
    {
        Profile,
        Cover
    }
}
