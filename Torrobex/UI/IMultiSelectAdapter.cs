using Android.Views;

using AndroidX.AppCompat.App;

namespace Torrobex.UI
{
    /// <summary>
    /// Adapter side of multi-select: exposes the action mode and its hosting activity, and takes
    /// item clicks by position.
    /// </summary>
    interface IMultiSelectAdapter
    {
        AndroidX.AppCompat.View.ActionMode ActionMode
        {
            get;
        }

        AppCompatActivity ActionActivity
        {
            get;
        }

        void OnClick(View v, int position);
    }
}
