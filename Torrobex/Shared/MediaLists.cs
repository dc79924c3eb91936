/*
 * Four gallery item lists by kind, each created empty and never replaced; GetSortedGalleryMedias
 * fills only Videos and Pictures.
 */
using System.Collections.Generic;

namespace Torrobex.Shared
{
    internal class MediaLists
    {
        internal List<GalleryItem> Files { get; } = new List<GalleryItem>();
        internal List<GalleryItem> Audios { get; } = new List<GalleryItem>();
        internal List<GalleryItem> Videos { get; } = new List<GalleryItem>();
        internal List<GalleryItem> Pictures { get; } = new List<GalleryItem>();
    }
}
