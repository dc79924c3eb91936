/*
 * Lists the stored accounts so the user can select and delete them, then reports every deleted
 * account id back to the caller when leaving. Accounts load synchronously in OnCreate, and the
 * same list is handed to the adapter, so removals made in DeleteAccounts show once
 * NotifyDataSetChanged runs. The account whose Id equals Globals.User.Id cannot be selected by
 * long press or tap. Back, Home and add all pass the accumulated ids to SetAccountsResult; only
 * add passes true.
 */
using System.Collections.Generic;
using Android.App;
using Android.Content.PM;
using Android.OS;
using Android.Views;
using Android.Widget;
using AndroidX.AppCompat.View;
using AndroidX.RecyclerView.Widget;
using Torrobex.Auth;
using Torrobex.Data;
using Torrobex.Shared;

namespace Torrobex.UI
{
    [Activity(Label = "@string/my_name", ScreenOrientation = ScreenOrientation.Portrait)]
    class AccountActivity : MultiSelectActivity
    {
        /// <summary>
        /// Collects ids from every successful deletion during this screen's life, across repeated
        /// deletes, and is sent as the result on exit.
        /// </summary>
        private readonly List<string> deletedAccounts = new List<string>();
        private List<UserInfo> accounts;

        private void SetResult()
        {
            var functions = new AccountFunctions();
            functions.SetAccountsResult(this, deletedAccounts.ToArray(), false);
        }

        /// <summary>
        /// Complete comes from the dialog answer (yes gives true, no gives false). If the database
        /// call returns false, the list, the selection and the action mode are all left unchanged.
        /// </summary>
        private async void DeleteAccounts(bool Complete)
        {
            var AccountsToDelete = (Adapter as AccountAdapter).SelectedAccounts;
            var result = await AccountsDb.DeleteAccounts(AccountsToDelete, Complete);
            if(result)
            {
                deletedAccounts.AddRange(AccountsToDelete);
                // Matches are gathered first and removed afterwards, because removing from
                // accounts while enumerating it would throw.
                var toRemove = new HashSet<UserInfo>();
                foreach(var account in accounts)
                {
                    if (AccountsToDelete.Contains(account.Id))
                    {
                        toRemove.Add(account);
                    }
                }
                foreach (var account in toRemove)
                {
                    accounts.Remove(account);
                }

                Adapter.NotifyDataSetChanged();
                // AddRange above already copied the ids, so clearing the selection here does not
                // empty deletedAccounts.
                AccountsToDelete.Clear();
                ActionMode?.Finish();
            }
        }

        /// <summary>
        /// Constructed enabled, so every back press reports the deleted ids before the activity
        /// finishes.
        /// </summary>
        private class BackPressed : AndroidX.Activity.OnBackPressedCallback 
        {
            private readonly AccountActivity activity;
            public BackPressed(AccountActivity activity) : base(true)
            {
                this.activity = activity;
            }

            public override void HandleOnBackPressed()
            {
                activity.SetResult();
                activity.Finish();
            }
        }

        protected override void OnCreate(Bundle savedInstanceState)
        {
            base.OnCreate(savedInstanceState);

            OnBackPressedDispatcher.AddCallback(this, new BackPressed(this));

            SetContentView(Resource.Layout.listcontainer);

            SetToolBar(true, true, true);
            Title = Torrobex.Resources.Strings.GlobalResources.EditUsers;

            // Blocks until the accounts are loaded, because the adapter and the lock checks index
            // into this list.
            accounts = AsyncHelper.RunSync(() => AccountsDb.GetAccounts());
            List = FindViewById<RecyclerView>(Resource.Id.List);
            RecyclerView.LayoutManager layoutManager = new LinearLayoutManager(this);
            Adapter = new AccountAdapter(false, this);
            RecyclerHelper.ConfigureRecycler(List, layoutManager, Adapter, null, false, false);
            (Adapter as AccountAdapter).Accounts = accounts;
            Adapter.NotifyDataSetChanged();

            ConfigureTouch();
        }

        public override bool OnCreateOptionsMenu(IMenu menu)
        {
            IconHelper.PrepareAddMenu(this, menu);

            return base.OnCreateOptionsMenu(menu);
        }

        public override bool OnOptionsItemSelected(IMenuItem item)
        {
            switch (item.ItemId)
            {
                // Both items return the deleted ids, with the add flag true only for action_add;
                // for example, Home passes false.
                case Android.Resource.Id.Home:
                case Resource.Id.action_add:
                    var functions = new AccountFunctions();
                    functions.SetAccountsResult(this, deletedAccounts.ToArray(), item.ItemId == Resource.Id.action_add);
                    Finish();
                    return true;
            }

            return base.OnOptionsItemSelected(item);
        }

        public override bool OnActionItemClicked(AndroidX.AppCompat.View.ActionMode mode, IMenuItem item)
        {
            switch (item.ItemId)
            {
                case Resource.Id.action_delete:
                    // With nothing selected the action is consumed silently; otherwise the yes or
                    // no answer decides how completely the accounts are deleted.
                    if (Adapter.SelectedCount > 0)
                    {
                        var helper = new MessagesHelper();
                        helper.OnYes += () => DeleteAccounts(true);
                        helper.OnNo += () => DeleteAccounts(false);
                        helper.AskDeleteCompleteAccount();
                    }
                    return true;
                default:
                    return false;
            }
        }

        public override void OnLongPress(MotionEvent e)
        {
            if (Adapter.ItemCount > 0)
            {
                var view = List.FindChildViewUnder(e.GetX(), e.GetY());
                // The position is NoPosition when no row lies under the touch point, which the
                // check below rejects.
                int position = List.GetChildAdapterPosition(view);

                //It's locked
                if (position == RecyclerView.NoPosition || accounts[position].Id == Globals.User.Id)
                {
                    return;
                }
                base.OnLongPress(e);
            }
        }

        public override bool OnSingleTapUp(MotionEvent e)
        {
            var view = List.FindChildViewUnder(e.GetX(), e.GetY());
            actionPosition = List.GetChildAdapterPosition(view);

            //It's locked
            if (actionPosition != RecyclerView.NoPosition && ActionMode != null && accounts[actionPosition].Id != Globals.User.Id)
            {
                // Taps toggle selection only while an action mode is open; true is returned either
                // way, so the tap is always consumed.
                ToggleSelection();
            }
            return true;
        }
    }
}
