/*
 * Base RecyclerView adapter that tracks selected positions for multi-select lists and redraws a
 * row when its selection changes. Its item count, binding and view creation are empty defaults.
 */
using System.Collections.Generic;
using Android.Views;
using AndroidX.RecyclerView.Widget;

namespace Torrobex.UI
{
    [Android.Runtime.Preserve(AllMembers = true)]
    #pragma warning disable XI0001
    internal class MultiSelectAdapater : RecyclerView.Adapter, IMultiSelect
    #pragma warning restore XI0001
    {
        /// <summary>
        /// A sorted set keeps positions unique and ascending, so toggling the same row twice
        /// removes it.
        /// </summary>
        protected readonly SortedSet<int> selectedItems = new SortedSet<int>();

        /// <summary>
        /// The Modern back theme uses one fixed selected-row drawable; other themes pick a dark or
        /// light variant.
        /// </summary>
        protected int GetBackgroundResource()
        {
            if (ThemeHelper.BackTheme != ThemeHelper.BackColors.Modern)
            {
                return ThemeHelper.IsDarkBack ? Resource.Drawable.item_selected : Resource.Drawable.light_item_selected;
            }
            else
            {
                return Resource.Drawable.txt_white_item_selected;
            }
        }

        public int SelectedCount
        {
            get { return selectedItems.Count; }
        }

        public override int ItemCount
        {
            get { return 0; }
        }

        public virtual void ToggleSelection(int Position)
        {
            if (!selectedItems.Contains(Position)) { selectedItems.Add(Position); }
            else { selectedItems.Remove(Position); }
            NotifyItemChanged(Position);
        }

        /// <summary>
        /// With Notify false only the set is emptied, and rows keep their highlight until they are
        /// next bound.
        /// </summary>
        public void ClearSelection(bool Notify = true)
        {
            selectedItems.Clear();
            if (Notify) { NotifyDataSetChanged(); }
        }

        public override void OnBindViewHolder(RecyclerView.ViewHolder holder, int position)
        {
        }

        public override RecyclerView.ViewHolder OnCreateViewHolder(ViewGroup parent, int viewType)
        {
            return null;
        }
    }
}
