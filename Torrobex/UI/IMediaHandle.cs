using System.Collections.Generic;

using Torrobex.Shared;

namespace Torrobex.UI
{
    /// <summary>
    /// Receives the gallery items the user picked in one batch.
    /// </summary>
    interface IMediaHandle
    {
        void HandleSelectedMedias(List<GalleryItem> Selected);
    }
}
