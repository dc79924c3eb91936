/*
 * Lists the desktops stored in ClientsDb in a recycler view, built on the multi-select behaviour
 * of MultiSelectActivity, which supplies List, Adapter, ActionMode and the touch callbacks.
 * Anonymous users get an add action that opens a password dialog, requests an anonymous validation
 * from the client, reloads the list and shows the returned code. In action mode, the delete action
 * removes the selected desktops from the database after confirmation and then from the adapter.
 * The list is loaded synchronously at creation and fully reloaded after each validation.
 */
using System.Collections.Generic;
using Acr.UserDialogs;
using Android.App;
using Android.OS;
using Android.Runtime;
using Android.Views;
using AndroidX.AppCompat.View;
using AndroidX.RecyclerView.Widget;
using Torrobex.Communication;
using Torrobex.Data;
using Torrobex.Resources.Strings;
using Torrobex.Shared;

namespace Torrobex.UI
{
    /// <summary>
    /// Not exported, so other apps cannot start it through this intent filter action.
    /// </summary>
    [Register("c.a")]
    [IntentFilter(new[] { "c.a" }, Categories = new[] { Android.Content.Intent.CategoryDefault })]
    [Activity(Label = "@string/my_name", ScreenOrientation = Android.Content.PM.ScreenOrientation.Portrait, Exported = false)]
    class DesktopActivity : MultiSelectActivity
    {
        // Kept so CreateValidation can dismiss the dialog that called it.
        PasswordFragment passwordDialog;

        // Called by the password dialog with the entered password; a progress dialog stays up
        // while the server call runs.
        async void CreateValidation(string password)
        {
            passwordDialog.Dismiss();
            MessagesHelper msg = new();
            Validation valResult;
            using (IProgressDialog progress = msg.ShowProgress(GlobalResources.GenerateCode))
            {
                valResult = await Globals.Client.CreateAnonymousValidation(password);
                progress.Hide();
            }
            // A null result shows the no-answer message and leaves the list untouched.
            if (valResult == null)
            {
                MessagesHelper.ShowNoAnswer();
                return;
            }
            DesktopAdapter adapter = Adapter as DesktopAdapter;
            // Reloads every stored client rather than adding just the new one, so the adapter
            // matches the database.
            List<Desktop> desktops = await ClientsDb.Instance.GetClients();
            adapter.Desktops = desktops;
            Adapter.NotifyDataSetChanged();
            msg.ShowAnonymouseCode(valResult.Code);
        }

        // Deletes the selected ids from the database first, and touches the adapter list only if
        // that delete reports success.
        async void DeleteDesktops()
        {
            HashSet<string> desktopsToDelete = (Adapter as DesktopAdapter).SelectedDesktops;
            bool result = await ClientsDb.Instance.DeleteClients(desktopsToDelete);
            if (result)
            {
                // Matching desktops are collected first because removing from a list while
                // enumerating it throws InvalidOperationException.
                HashSet<Desktop> clientsToDelete = new();
                foreach (Desktop desktop in (Adapter as DesktopAdapter).Desktops)
                {
                    if (desktopsToDelete.Contains(desktop.Id))
                    {
                        clientsToDelete.Add(desktop);
                    }
                }
                foreach (Desktop desktop in clientsToDelete)
                {
                    (Adapter as DesktopAdapter).Desktops.Remove(desktop);
                }
                Adapter.NotifyDataSetChanged();
                // Empties the selection set read above, then leaves action mode if it is active.
                desktopsToDelete.Clear();
                ActionMode?.Finish();
            }
        }

        protected override void OnCreate(Bundle savedInstanceState)
        {
            base.OnCreate(savedInstanceState);

            SetContentView(Resource.Layout.desktops);

            SetToolBar(true, true);
            Title = GlobalResources.Desktops;
            List = FindViewById<RecyclerView>(Resource.Id.recycler);
            RecyclerView.LayoutManager manager = new LinearLayoutManager(this);
            Adapter = new DesktopAdapter(this);

            RecyclerHelper.ConfigureRecycler(List, manager, Adapter);

            (Adapter as DesktopAdapter).Desktops = AsyncHelper.RunSync(() => ClientsDb.Instance.GetClients());
            // RunSync waited for the database read just above, so the adapter already holds its
            // rows at this refresh.
            Adapter.NotifyDataSetChanged();
            ConfigureTouch();
        }

        public override bool OnOptionsItemSelected(IMenuItem item)
        {
            switch (item.ItemId)
            {
                case Android.Resource.Id.Home:
                    Finish();
                    return true;
                case Resource.Id.action_add:
                    // The dialog gets CreateValidation as its callback for the entered password.
                    passwordDialog = new(CreateValidation);
                    passwordDialog.Show(SupportFragmentManager, null);
                    return true;

                default:
                    return base.OnOptionsItemSelected(item);
            }
        }

        public override bool OnActionItemClicked(ActionMode mode, IMenuItem item)
        {
            switch (item.ItemId)
            {
                case Resource.Id.action_delete:
                    // With nothing selected the tap is still consumed but no question is shown.
                    if (Adapter.SelectedCount > 0)
                    {
                        MessagesHelper msg = new();
                        // The deletion runs only when the user confirms.
                        msg.OnYes += () =>
                        {
                            DeleteDesktops();
                        };
                        msg.AskDeleteDesktop();
                    }
                    return true;
                default:
                    return false;
            }
        }

        public override void OnLongPress(MotionEvent e)
        {
            // Long presses that start selection are passed on only when they land on a row with a
            // valid adapter position; -1 means no row.
            if (Adapter.ItemCount > 0)
            {
                View child = List.FindChildViewUnder(e.GetX(), e.GetY());
                int position = List.GetChildAdapterPosition(child);
                if (position != -1)
                {
                    base.OnLongPress(e);
                }
            }
        }

        public override bool OnSingleTapUp(MotionEvent e)
        {
            View child = List.FindChildViewUnder(e.GetX(), e.GetY());
            // actionPosition is set before ToggleSelection is called; taps outside action mode
            // change nothing but are still consumed.
            actionPosition = List.GetChildAdapterPosition(child);
            if (actionPosition != -1 && ActionMode != null)
            {
                ToggleSelection();
            }
            return true;
        }

        public override bool OnCreateOptionsMenu(IMenu menu)
        {
            // The add action is offered only to users signed in through the anonymous provider.
            if (Globals.User.Provider == AuthProviders.Anonymous)
            {
                IconHelper.PrepareAddMenu(this, menu);
            }
            return base.OnCreateOptionsMenu(menu);
        }
    }
}
