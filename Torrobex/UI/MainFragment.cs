/*
 * Base for fragments hosted by a MultiSelectActivity that expose a RecyclerView and a
 * MultiSelectAdapater. Subclasses set list and adapter and override ExecuteDelete and SingleTap.
 * ToggleSelection keeps the activity's action mode in step with the adapter's selection count: it
 * ends the mode at zero and retitles it otherwise. The activity reference is taken in
 * OnViewStateRestored, so ToggleSelection depends on that having run first.
 */
using Android.Content;
using Android.OS;
using Android.Views;
using AndroidX.Core.Content;
using AndroidX.RecyclerView.Widget;
using Torrobex.Common;
using Torrobex.Resources.Strings;
using Com.Elretia.Typeface;

namespace Torrobex.UI
{
    internal class MainFragment : BaseFragment
    {
        protected View view;
        protected RecyclerView list;
        protected MultiSelectAdapater adapter;
        protected MultiSelectActivity activity;

        internal MainFragment() { }

        internal MainFragment(string Name) : base(Name) { }

        internal MultiSelectAdapater Adapter
        {
            get { return adapter; }
        }

        internal RecyclerView List
        {
            get
            {
                return list;
            }
        }

        internal virtual void ExecuteDelete() { }

        /// <summary>
        /// The base does no tap handling and returns false.
        /// </summary>
        internal virtual bool SingleTap(int Position)
        {
            return false;
        }

        public override View OnCreateView(LayoutInflater inflater, ViewGroup container, Bundle savedInstanceState)
        {
            return inflater.Inflate(Resource.Layout.nested_fragment, container, false);
        }

        public override void OnViewStateRestored(Bundle savedInstanceState)
        {
            base.OnViewStateRestored(savedInstanceState);

            activity = Activity as MultiSelectActivity;
        }

        protected void StatusItemClicked()
        {
            Intent myIntent = new Intent(Activity, typeof(StatusActivity));
            Activity.StartActivity(myIntent);
        }

        internal void ToggleSelection(int idx)
        {
            adapter.ToggleSelection(idx);

            if (adapter.SelectedCount == 0)
            {
                activity.ActionMode?.Finish();
            }
            else
            {
                // Example: with three selected items, the title is GlobalResources.SelectedItems
                // formatted with 3.
                activity.ActionMode.Title = string.Format(GlobalResources.SelectedItems, adapter.SelectedCount);
            }
        }

        public override bool OnOptionsItemSelected(IMenuItem item)
        {
            switch (item.ItemId)
            {
                // Both menu ids open the home activity, and the event is reported as handled.
                case Resource.Id.menu_home:
                case Resource.Id.menu_page:
                    CommonFunctions commonFunctions = new CommonFunctions(Activity);
                    commonFunctions.StartHomeActivity(Activity);
                    return true;
            }

            return base.OnOptionsItemSelected(item);
        }
    }
}
