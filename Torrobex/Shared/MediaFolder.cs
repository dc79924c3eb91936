/*
 * One folder entry of the gallery list: path, display name and newest item.
 */
namespace Torrobex.Shared
{
    internal class MediaFolder
    {
        internal string Folderpath { get; set; }
        internal string Foldername { get; set; }
        internal GalleryItem Latest { get; set; }
    }
}
