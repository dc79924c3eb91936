/*
 * A RecyclerView adapter that lists a user's status entries and supports multi-select through its
 * base class. It holds the list and the current status text. Updates replaces both on the main
 * thread and redraws the list. Binding highlights the row whose text equals the current status,
 * hides the divider on the last row, and marks selected positions as activated. SelectedStates
 * turns the selected positions into StateIds.
 */
using System;
using System.Collections.Generic;
using System.Linq;

using Android.Views;
using Android.App;

using AndroidX.Core.Content;
using AndroidX.RecyclerView.Widget;

using Torrobex.Json;
using Torrobex.Shared;

using Newtonsoft.Json;

using X = Xamarin.Essentials;

namespace Torrobex.UI
{
    class StatusAdapter : MultiSelectAdapater
    {
        string currentState;
        List<UserState> states;
        readonly Activity activity;
        /// <summary>
        /// Selected positions index straight into states. If Updates replaces the list while a
        /// selection is held, the same positions are read from the new list.
        /// </summary>
        List<string> GetSelectedIds()
        {
            List<string> ids = new();
            foreach (int element in selectedItems)
                ids.Add(states[element].StateId);
            return ids;
        }

        internal StatusAdapter(Activity Activity, List<UserState> States)
        {
            states = States;
            activity = Activity;
        }
        public override int ItemCount => states.Count;
        internal List<string> SelectedStates => GetSelectedIds();
        internal void Updates(List<UserState> States, string CurrentState)
        {
            // Both fields are assigned inside the main-thread callback, together with the notify
            // call. Binding therefore never sees a new list paired with the old current status.
            X.MainThread.BeginInvokeOnMainThread(() =>
            {
                states = States;
                currentState = CurrentState;
                NotifyDataSetChanged();
            });
        }
        public override RecyclerView.ViewHolder OnCreateViewHolder(ViewGroup parent, int viewType)
        {
            View itemView = LayoutInflater.From(parent.Context).Inflate(Resource.Layout.recycler_status_item, parent, false);
            StatusViewHolder item = new StatusViewHolder(itemView);
            return item;
        }
        public override void OnBindViewHolder(RecyclerView.ViewHolder holder, int position)
        {
            StatusViewHolder item = holder as StatusViewHolder;
            item.StatusItemLayout.SetBackgroundResource(GetBackgroundResource());
            item.State.Text = states[position].Status;
            item.Divider.Visibility = position == states.Count - 1 ? ViewStates.Gone : ViewStates.Visible;
            item.Divider.SetBackgroundColor(new Android.Graphics.Color(ContextCompat.GetColor(activity, ThemeHelper.DividerColor)));
            // The current status is matched by its text, not by StateId, so every row with the
            // same text as the current one is highlighted.
            item.State.SetTextColor(new Android.Graphics.Color(ContextCompat.GetColor(activity, states[position].Status == currentState ? Resource.Color.status : ThemeHelper.IsDarkBack ? Android.Resource.Color.PrimaryTextDark : Android.Resource.Color.PrimaryTextLight)));
            item.ItemView.Activated = selectedItems.Contains(position);
        }
    }
}
