/*
 * Shows Desktop entries in RecyclerView rows from the DesktopItem layout. Each row has a name, an
 * Active label, a timestamp line and a themed divider. Selection comes from the
 * MultiSelectAdapater base class and is shown only through the row's Activated state.
 * SelectedDesktops converts the selected positions into Desktop Ids each time it is read.
 */
using System.Collections.Generic;
using Android.Content;
using Android.Runtime;
using Android.Views;
using Android.Widget;
using AndroidX.Core.Content;
using AndroidX.RecyclerView.Widget;
using Torrobex.Common;
using Torrobex.Shared;

namespace Torrobex.UI
{
    internal class DesktopAdapter : MultiSelectAdapater
    {
        private readonly Context context;

        internal DesktopAdapter(Context Context)
        {
            context = Context;

            Desktops = new List<Desktop>();
        }

        public override int ItemCount => Desktops.Count;

        internal List<Desktop> Desktops { get; set; }

        /// <summary>
        /// Built fresh from selectedItems on every read. Because the positions index into Desktops,
        /// they must match the current list.
        /// </summary>
        internal HashSet<string> SelectedDesktops => GetSelectedIds();

        private HashSet<string> GetSelectedIds()
        {
            HashSet<string> ids = new HashSet<string>();

            foreach (int i in selectedItems)
                ids.Add(Desktops[i].Id);

            return ids;
        }

        public override RecyclerView.ViewHolder OnCreateViewHolder(ViewGroup parent, int viewType)
        {
            View view = LayoutInflater.From(parent.Context).Inflate(Resource.Layout.DesktopItem, parent, false);

            DesktopViewHolder vh = new DesktopViewHolder(view);
            return vh;
        }

        public override void OnBindViewHolder(RecyclerView.ViewHolder holder, int position)
        {
            DesktopViewHolder vh = holder as DesktopViewHolder;

            vh.ListItemLayout.SetBackgroundResource(GetBackgroundResource());
            vh.Name.Text = Desktops[position].Name;
            // An inactive desktop gets an empty label rather than a hidden view.
            vh.Active.Text = Desktops[position].Active ? Resources.Strings.GlobalResources.Active : string.Empty;
            // An active desktop shows only the local timestamp. An inactive one also appends ",
            // Code: " with its Code, then the ValidUntil label with its Valid time, formatted with
            // the second argument set to false.
            vh.Timestamp.Text = ConversationHelper.GetLocalTimestamp(Desktops[position].Timeticks, true) + (Desktops[position].Active ? string.Empty : $", Code: {Desktops[position].Code}, {Resources.Strings.GlobalResources.ValidUntil}: {ConversationHelper.GetLocalTimestamp(Desktops[position].Valid, false)}");
            vh.Divider.Visibility = position == (Desktops.Count - 1) ? ViewStates.Gone : ViewStates.Visible;
            // The divider color comes from ThemeHelper.DividerColor, so it follows the current
            // theme.
            vh.Divider.SetBackgroundColor(new Android.Graphics.Color(ContextCompat.GetColor(context, ThemeHelper.DividerColor)));

            vh.ItemView.Activated = selectedItems.Contains(position);
        }
    }
}
