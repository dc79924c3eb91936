/*
 * Fills RecyclerView rows from the AddressesItem layout with a list of SearchGeoLocation results,
 * and reports row taps through the OnClick event. Each bind attaches a new AddressClick listener
 * that captures that row's position and forwards it to the adapter's event, so subscribers receive
 * an index into Addresses. Addresses may be null, in which case the adapter reports no items.
 */
using System.Collections.Generic;
using Android.Content;
using Android.Graphics.Drawables;
using Android.Runtime;
using Android.Views;
using Android.Widget;
using AndroidX.RecyclerView.Widget;
using Torrobex.Common;
using Torrobex.Shared;

namespace Torrobex.UI
{
    internal class AddressAdapter : RecyclerView.Adapter
    {
        private readonly ImageFileUIHelper ifUIHelper;

        internal AddressAdapter(Context Context)
        {
            ifUIHelper = new ImageFileUIHelper(Context);
        }

        /// <summary>
        /// A null Addresses list reports 0 items through default(int).
        /// </summary>
        public override int ItemCount => Addresses?.Count ?? default;

        /// <summary>
        /// Uses the location's own Id as the RecyclerView item id.
        /// </summary>
        public override long GetItemId(int position)
        {
            return Addresses[position].Id;
        }

        internal delegate void ClickEvent(int Position);

        internal event ClickEvent OnClick;

        internal List<SearchGeoLocation> Addresses { get; set; }

        public override void OnBindViewHolder(RecyclerView.ViewHolder holder, int position)
        {
            AddressViewHolder vh = holder as AddressViewHolder;

            vh.Name.Text = Addresses[position].Name;
            vh.Address.Text = Addresses[position].Address;
            vh.Country.Text = Addresses[position].Country;

            // A blank or whitespace icon clears the image, so a recycled row does not keep the
            // previous address's icon.
            if (string.IsNullOrWhiteSpace(Addresses[position].Icon))
                vh.TypeImage.SetImageDrawable(null);
            else
                ifUIHelper.SetImage(vh.TypeImage, Addresses[position].Icon);

            // The new listener replaces the one left from the holder's earlier position, so a tap
            // reports the position bound now.
            AddressClick click = new AddressClick(this, position);
            vh.ListItemLayout.SetOnClickListener(click);
            // Only the last row hides its divider; with 3 addresses, position 2 has none.
            vh.Divider.Visibility = position == (Addresses.Count - 1) ? ViewStates.Gone : ViewStates.Visible;
        }

        public override RecyclerView.ViewHolder OnCreateViewHolder(ViewGroup parent, int viewType)
        {
            View view = LayoutInflater.From(parent.Context).Inflate(Resource.Layout.AddressesItem, parent, false);
            
            AddressViewHolder vh = new AddressViewHolder(view);
            return vh;
        }

        private class AddressClick : BaseClass, View.IOnClickListener
        {
            private readonly int position;
            private readonly AddressAdapter adapter;

            internal AddressClick(AddressAdapter Adapter, int Position)
            {
                adapter = Adapter;
                position = Position;
            }

            public void OnClick(View v)
            {
                // The null-conditional invoke drops the tap when nothing has subscribed.
                adapter.OnClick?.Invoke(position);
            }
        }
    }
}
