using Android.Content;
using Android.Views;
using AndroidX.RecyclerView.Widget;
using Torrobex.Common;
using Torrobex.Communication;
using Torrobex.UI;
using System;
using System.Collections.Generic;
using UI = Torrobex.UI;

namespace Torrobex.UI
{
	/// <summary>
	/// Adapter for the invitation list. Every bind sets the checkbox from the selected positions, so a
	/// recycled row shows the checked state of the invite it now shows, not of the one before.
	/// </summary>
	class InviteAdapter : RecyclerView.Adapter
	{
		private readonly Context context;
		private readonly ImageFileUIHelper ifUIHelper;
		private readonly HashSet<int> selected;

		public override int ItemCount { get => Invites.Count;}
		internal List<InviteProfile> Invites { get; set; }
		internal event EventHandler<ListSelect> ItemClick;

		private void OnClick(ListSelect accountSelected)
		{
			ItemClick?.Invoke(this, accountSelected);
		}
		internal InviteAdapter(Context Context, List<InviteProfile> Invites, HashSet<int> Selected)
		{
			this.context = Context;
			this.Invites = Invites;
			this.selected = Selected;
			ifUIHelper = new ImageFileUIHelper(context);
		}

		public override RecyclerView.ViewHolder OnCreateViewHolder(ViewGroup parent, int viewType)
		{
			View view = LayoutInflater.From(parent.Context).Inflate(Resource.Layout.scheme_invite, parent, false);
			InviteViewHolder vh = new InviteViewHolder(view, OnClick);
			return vh;
		}

		//***********************
		public override void OnBindViewHolder(RecyclerView.ViewHolder holder, int position)
		{
			InviteViewHolder vh = holder as InviteViewHolder;
			vh.Select.Checked = selected.Contains(position);
			vh.Name.Text = Invites[position].Name;
			// TimeTicks is read as a DateTime tick count and converted to local time for display.
			// If it is zero, the shown time is the DateTime minimum.
			vh.Time.Text = new DateTime(Invites[position].TimeTicks).ToLocalTime().ToString();
			ifUIHelper.SetProfileImageAsync(vh.ProfilePicture, Invites[position].Picture);
		}
	}
}
