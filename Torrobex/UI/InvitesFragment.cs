/*
 * Shows invites in a RecyclerView and tracks which rows the user has checked. selectedItems holds
 * row positions and is the same set the InviteAdapter receives. InitFragment and RefreshList clear
 * it whenever they swap in a new invite list, so positions from the old list are dropped.
 * AcceptInvites and DeleteInvites turn those positions into InviteProfile objects and hand them to
 * InvitesHelper. When the helper reports a save, the invites of that type are reloaded from
 * FriendsDb, the hosting InvitesActivity is marked as changed and OnRefresh is raised.
 */
using Android.OS;
using Android.Views;
using AndroidX.Fragment.App;
using AndroidX.RecyclerView.Widget;
using Torrobex.Auth;
using Torrobex.Common;
using Torrobex.Communication;
using Torrobex.Data;
using System.Collections.Generic;

namespace Torrobex.UI
{
    class InvitesFragment : BaseFragment
    {
        UserInfo user;
        /// <summary>
        /// Holds positions, not invites, and is passed to the adapter in OnCreateView, so the
        /// fragment and the adapter see the same changes.
        /// </summary>
        protected HashSet<int> selectedItems = new HashSet<int>();
        protected List<InviteProfile> invites = new List<InviteProfile>();
        protected InviteAdapter adapter;

        internal delegate void RefreshEvent();

        internal event RefreshEvent OnRefresh;

        internal InvitesFragment() { }

        internal InvitesFragment(string Name) : base(Name) { }

        internal void InitFragment(UserInfo User, List<InviteProfile> Invites)
        {
            user = User;
            invites = Invites;
            selectedItems.Clear();

            // The adapter exists only after OnCreateView; before that, the new list is picked up
            // when the adapter is built from invites.
            if (adapter != null)
            {
                adapter.Invites = invites;
                adapter.NotifyDataSetChanged();
            }
        }

        internal InviteAdapter Adapter
        {
            get { return adapter; }
        }

        public override void OnCreate(Bundle savedInstanceState)
        {
            base.OnCreate(savedInstanceState);
            HasOptionsMenu = true;
        }

        public override View OnCreateView(LayoutInflater inflater, ViewGroup container, Bundle savedInstanceState)
        {
            View view = inflater.Inflate(Resource.Layout.nested_fragment, container, false);
            RecyclerView recyclerView = view.FindViewById<RecyclerView>(Resource.Id.messages_list);

            RecyclerView.LayoutManager layoutManager = new LinearLayoutManager(Activity);

            adapter = new InviteAdapter(Activity, invites, selectedItems);
            adapter.ItemClick += OnItemClick;

            RecyclerHelper.ConfigureRecycler(recyclerView, layoutManager, adapter, null, false, false);

            return view;
        }

        /// <summary>
        /// Adding a position twice or removing one that is absent leaves the set unchanged, so
        /// repeated click events have no extra effect.
        /// </summary>
        private void OnItemClick(object sender, ListSelect accountSelected)
        {
            if (accountSelected.Selected)
            {
                selectedItems.Add(accountSelected.Position);
            }
            else
            {
                selectedItems.Remove(accountSelected.Position);
            }
        }

        async void RefreshList(InviteType RefreshType)
        {
            ((Activity as InvitesActivity)).InvitesChanged = true;
            invites = await FriendsDb.GetInvites(user.Id, RefreshType, false);

            // The selection is cleared before the adapter gets the freshly loaded list, so
            // its rows are never bound with old selections.
            selectedItems.Clear();

            adapter.Invites = invites;
            adapter.NotifyDataSetChanged();

            OnRefresh?.Invoke();
        }

        /// <summary>
        /// Each position indexes adapter.Invites, so it must have been recorded against the list
        /// the adapter shows now. For example, positions {0, 2} give the first and third invites.
        /// </summary>
        HashSet<InviteProfile> GetSelectedInvites()
        {
            HashSet<InviteProfile> SelectedInvites = new HashSet<InviteProfile>();
            foreach (int idx in selectedItems)
            {
                SelectedInvites.Add(adapter.Invites[idx]);
            }

            return SelectedInvites;
        }

        internal async void AcceptInvites(InviteType Type, bool Finished)
        {
            HashSet<InviteProfile> SelectedInvites = GetSelectedInvites();
            // When nothing is selected, no helper is created and nothing is accepted.
            if (SelectedInvites.Count > 0)
            {
                InvitesHelper invitesHelper = new InvitesHelper(Activity);
                InviteAcceptResult inviteAcceptResult = await invitesHelper.AcceptInvites(user, Finished, SelectedInvites);
                (Activity as InvitesActivity).FriendsAdded = inviteAcceptResult.FriendsAdded;
                if (inviteAcceptResult.Saved)
                {
                    RefreshList(Type);
                }
            }
        }

        internal async void DeleteInvites(InviteType Type)
        {
            // Unlike AcceptInvites, this calls the helper even when the selection is empty.
            InvitesHelper invitesHelper = new InvitesHelper(Activity);
            HashSet<InviteProfile> SelectedInvites = GetSelectedInvites();
            bool saved = await invitesHelper.DeleteInvites(user, Type, SelectedInvites);
            if (saved)
            {
                RefreshList(Type);
            }
        }
    }
}
