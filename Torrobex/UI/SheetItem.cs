/*
 * Plain data for a sheet of options: SheetConfig holds a title, cancel text, a message and an
 * ordered list of SheetItem entries. Each entry has text, an optional action and icon, and a size
 * that defaults to 0.
 */
using Com.Elretia.Iconics.Typeface;
using System;
using System.Collections.Generic;

namespace Torrobex.UI
{
    class SheetItem
    {
        internal int Size { get; set; }
        internal IIcon Icon { get; set; }
        internal string Text { get; set; }
        internal Action Action { get; set; }
        internal SheetItem(string text, Action action = null, IIcon icon = null, int size = 0)
        {
            Size = size;
            Text = text;
            Icon = icon;
            Action = action;
        }
    }

    class SheetConfig
    {
        internal string Title { get; set; }
        internal string Cancel { get; set; }
        internal string Message { get; set; }
        internal IList<SheetItem> Options { get; set; } = new List<SheetItem>();
    }
}
