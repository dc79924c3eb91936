/*
 * Binds a list of UserInfo accounts to RecyclerView rows inflated from AccountLayout. Each row
 * shows the account's name, its account name, a provider label colored by provider, and a profile
 * picture loaded through ImageFileUIHelper. Selection is kept by the MultiSelectAdapater base
 * class as a set of row positions, and SelectedAccounts turns those positions into account Ids
 * each time it is read. The selectMode flag is fixed at construction; only when it is false does
 * the signed-in user's row get the secondary text color.
 */
using System;
using System.Collections.Generic;
using Android.Content;
using Android.Runtime;
using Android.Views;
using Android.Widget;
using AndroidX.Core.Content;
using AndroidX.RecyclerView.Widget;
using Torrobex.Auth;
using Torrobex.Common;
using Torrobex.Communication;
using Torrobex.Shared;

namespace Torrobex.UI
{
    internal class AccountAdapter : MultiSelectAdapater
    {
        private readonly Context context;
        private readonly bool selectMode;
        private readonly ImageFileUIHelper helper;

        internal AccountAdapter(bool SelectMode, Context Context)
        {
            context = Context;
            selectMode = SelectMode;

            // Starts as an empty list, so ItemCount is 0 until the caller fills or replaces
            // Accounts.
            Accounts = new List<UserInfo>();
            helper = new ImageFileUIHelper(context);
        }

        public override int ItemCount => Accounts.Count;

        internal List<UserInfo> Accounts { get; set; }

        /// <summary>
        /// Rebuilt from the current selected positions on every read. For example, selected
        /// positions {0, 2} yield the Ids of Accounts[0] and Accounts[2]. Equal Ids collapse into
        /// one entry because the result is a HashSet.
        /// </summary>
        internal HashSet<string> SelectedAccounts => GetSelectedIds();

        private HashSet<string> GetSelectedIds()
        {
            HashSet<string> ids = new HashSet<string>();

            // The positions index straight into Accounts, so they must still be valid for the
            // current list.
            foreach (int i in selectedItems)
                ids.Add(Accounts[i].Id);

            return ids;
        }

        public override RecyclerView.ViewHolder OnCreateViewHolder(ViewGroup parent, int viewType)
        {
            View view = LayoutInflater.From(parent.Context).Inflate(Resource.Layout.AccountLayout, parent, false);

            AccountViewHolder vh = new AccountViewHolder(view);
            return vh;
        }

        public override void OnBindViewHolder(RecyclerView.ViewHolder holder, int position)
        {
            AccountViewHolder vh = holder as AccountViewHolder;

            // The background drawable comes from the base class's GetBackgroundResource.
            vh.ListItemLayout.SetBackgroundResource(GetBackgroundResource());
            vh.Name.Text = Accounts[position].Name;
            vh.AccountName.Text = Accounts[position].AccountName;

            // The recolor applies only outside select mode, only when a user is signed in, and
            // only to the row whose Id equals Globals.User.Id. The color depends on
            // ThemeHelper.IsDarkBack.
            if (!selectMode && Globals.User != null && Accounts[position].Id == Globals.User.Id)
            {
                vh.Name.SetTextColor(new Android.Graphics.Color(ContextCompat.GetColor(context, ThemeHelper.IsDarkBack ? Resource.Color.mWhite87 : Resource.Color.secondary_text_default_material_light)));
                vh.AccountName.SetTextColor(new Android.Graphics.Color(ContextCompat.GetColor(context, ThemeHelper.IsDarkBack ? Resource.Color.mWhite87 : Resource.Color.secondary_text_default_material_light)));
            }

            // Providers not listed in these cases keep the text color the view already has.
            switch (Accounts[position].Provider)
            {
                case AuthProviders.Google:
                    vh.Provider.SetTextColor(new Android.Graphics.Color(ContextCompat.GetColor(context, Resource.Color.google)));
                    break;
                case AuthProviders.Twitter:
                    vh.Provider.SetTextColor(new Android.Graphics.Color(ContextCompat.GetColor(context, Resource.Color.twitter)));
                    break;
                case AuthProviders.Facebook:
                    vh.Provider.SetTextColor(new Android.Graphics.Color(ContextCompat.GetColor(context, Resource.Color.facebook)));
                    break;
                case AuthProviders.Mail:
                    vh.Provider.SetTextColor(new Android.Graphics.Color(ContextCompat.GetColor(context, Resource.Color.mail)));
                    break;
                case AuthProviders.Phone:
                    vh.Provider.SetTextColor(new Android.Graphics.Color(ContextCompat.GetColor(context, Resource.Color.phone)));
                    break;
                case AuthProviders.Anonymous:
                    vh.Provider.SetTextColor(new Android.Graphics.Color(ContextCompat.GetColor(context, Resource.Color.anonymous)));
                    break;
            }

            // Interpolation prints the enum member's name, so AuthProviders.Google shows as
            // "Google".
            vh.Provider.Text = $"{Accounts[position].Provider}";

            helper.SetProfileImage(vh.ProfilePicture, Accounts[position].Picture, UserImageType.User);

            // Both the Activated state and the check mark are set in each branch, because a
            // recycled holder may still carry a previously selected row's state.
            if (selectedItems.Contains(position))
            {
                vh.ItemView.Activated = true;
                vh.Check.Visibility = ViewStates.Visible;
            }
            else
            {
                vh.ItemView.Activated = false;
                vh.Check.Visibility = ViewStates.Gone;
            }
        }
    }
}
