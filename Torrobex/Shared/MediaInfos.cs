/*
 * Width, height and GIF flag of a media item; plain data.
 */
namespace Torrobex.Shared
{
    internal class MediaInfos
    {
        internal int Width { get; set; }
        internal int Height { get; set; }
        internal bool IsGif { get; set; }
    }
}
