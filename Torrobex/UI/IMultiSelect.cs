namespace Torrobex.UI
{
    /// <summary>
    /// Selection contract for a list. Positions given to ToggleSelection index into the ItemCount
    /// items.
    /// </summary>
    interface IMultiSelect
    {
        int ItemCount
        {
            get;
        }

        void ToggleSelection(int Position);

        /// <summary>
        /// Notify defaults to true, so a caller that wants a silent reset must pass false.
        /// </summary>
        void ClearSelection(bool Notify = true);

        int SelectedCount
        {
            get;
        }
    }
}
