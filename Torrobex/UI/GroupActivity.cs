/*
 * Screen for creating or editing a group or broadcast list. OnCreate reads the group id and
 * broadcast flag from the intent, where an empty id means create mode, and wires the controls.
 * OnPostCreate loads the selectable friends into the adapter; when editing, it also shows the
 * stored name and picture and preselects the current members. The picture button starts image
 * picking, and the cropped result arrives in OnActivityResult as a base64 string. AddGroupClick
 * validates the input, saves through GroupsDb, asks the client to synchronize the affected users,
 * and finishes with the new group id; deleting and going back also finish the screen.
 */
using Android.App;
using Android.Content;
using Android.Graphics;
using Android.OS;
using Android.Runtime;
using Android.Text;
using Android.Util;
using Android.Views;
using Android.Widget;
using AndroidX.AppCompat.Widget;
using AndroidX.Lifecycle;
using AndroidX.RecyclerView.Widget;
using Com.Lilarcor.Cheeseknife;
using Com.Elretia.Typeface;
using Torrobex.Common;
using Torrobex.Communication;
using Torrobex.Data;
using Torrobex.Logs;
using Torrobex.Resources.Strings;
using Torrobex.Shared;
using System;
using System.Collections.Generic;
using System.Threading.Tasks;
using TheArtOfDev.Edmodo.Cropper;

namespace Torrobex.UI
{
    [Activity(Label = "@string/my_name", ScreenOrientation = Android.Content.PM.ScreenOrientation.Portrait)]
    internal class GroupActivity : BaseActivity, IMultiSelectAdapter
    {
        /// <summary>
        /// Null or empty when creating a new group; set from the intent when editing.
        /// </summary>
        private string groupId;
        private bool isBroadcast;
        /// <summary>
        /// Set when a save failed because the name was missing, so that typing in the name field
        /// hides that message again.
        /// </summary>
        private bool isNameError;
        private AndroidX.AppCompat.Widget.Toolbar toolbar;
        /// <summary>
        /// Base64 picture to store; empty until a stored picture is loaded or a new one is picked.
        /// </summary>
        private string profilePicture;
        private MessageHelper messages;
        private FriendsAdapter adapter;
        /// <summary>
        /// Member ids from before editing. They are merged into the sync list so that removed
        /// members are notified too. Null in create mode.
        /// </summary>
        private HashSet<string> oldMembers;
        private ImageFileUIHelper ifUIHelper;

        [InjectView(Resource.Id.List)]
        private readonly RecyclerView List;

        [InjectView(Resource.Id.lblGroupname)]
        private readonly TextView lblGroupname;

        [InjectView(Resource.Id.edtGroupname)]
        private readonly EditText edtGroupname;

        [InjectView(Resource.Id.GroupPicture)]
        private readonly ImageView GroupPicture;

        [InjectView(Resource.Id.PictureButton)]
        private readonly AppCompatButton PictureButton;

        [InjectView(Resource.Id.btnAddGroup)]
        private readonly Google.Android.Material.FloatingActionButton.FloatingActionButton btnAddGroup;

        private void GroupnameTextChanged(object sender, TextChangedEventArgs e)
        {
            if (isNameError)
                messages.HideMessage();
        }

        private void PictureButtonClick(object sender, EventArgs e)
        {
            ifUIHelper.GetProfileOrCoverImage(true, this);
        }

        /// <summary>
        /// The work runs inside Task.Run while a progress dialog is shown. Results come back
        /// through errorText and newGroupId, and the messages are shown only after the await.
        /// </summary>
        private async void AddGroupClick(object sender, EventArgs e)
        {
            string errorText = string.Empty;
            string newGroupId = string.Empty;
            MessagesHelper messageHelper = new MessagesHelper();
            using (Acr.UserDialogs.IProgressDialog progress = messageHelper.ShowProgress(ProfilesResources.SavingGroup))
            {
                await Task.Run(async () =>
                {
                    isNameError = false;
                    // A name is required only when creating; when editing, the name field is
                    // hidden and the stored name is kept.
                    if (string.IsNullOrWhiteSpace(edtGroupname.Text) && string.IsNullOrWhiteSpace(groupId))
                    {
                        isNameError = true;
                        errorText = ProfilesResources.NoGroupName;
                    }
                    else if (adapter.SelectedCount < 2)
                    {
                        // At least two friends must be selected; with only one selected, this
                        // error is shown.
                        errorText = ProfilesResources.SelectMembers;
                    }
                    else
                    {
                        bool mustSync = false;
                        // One timestamp is shared by every member saved in this pass.
                        long ticks = DateTime.UtcNow.Ticks;
                        HashSet<RtcGroupMember> members = new HashSet<RtcGroupMember>();
                        foreach (ShortProfile friend in adapter.SelectedFriends)
                        {
                            members.Add(new RtcGroupMember() { Id = friend.Id, TimeTicks = ticks });
                        }
                        // When editing, a sync happens only if the picture or the member list
                        // actually changed, and never for broadcasts.
                        if (!string.IsNullOrWhiteSpace(groupId))
                        {
                            bool changed = await GroupsDb.SetGroupPicture(Globals.User.Id, groupId, profilePicture);
                            if (changed)
                                mustSync = !isBroadcast;
                            changed = await GroupsDb.EditGroupMembers(Globals.User.Id, groupId, members, false, false, true);
                            if (changed)
                                mustSync = !isBroadcast;
                        }
                        else
                        {
                            // A new non-broadcast group syncs unless creation fails. A failure
                            // sets an already-exists error, which blocks the sync below.
                            mustSync = !isBroadcast;
                            CreateGroupResult cgr = await GroupsDb.CreateGroup(Globals.User.Id, edtGroupname.Text, profilePicture,
                                isBroadcast, members);
                            newGroupId = cgr.GroupId;
                            if (!cgr.Success)
                                errorText = isBroadcast ? ProfilesResources.BroadcastAlreadyExist : ProfilesResources.GroupAlreadyExist;
                        }
                        if (string.IsNullOrWhiteSpace(errorText) && mustSync)
                        {
                            // notify other users
                            HashSet<string> ids = new HashSet<string>();
                            foreach (RtcGroupMember member in members)
                                ids.Add(member.Id);
                            if (oldMembers != null)
                            {
                                foreach (string id in oldMembers)
                                {
                                    if (!ids.Contains(id))
                                        ids.Add(id);
                                }
                            }
                            Globals.Client.SendSynchronize(Globals.User.Id, ids);
                        }
                    }
                });
                // The dialog is hidden before any message appears; the using block then disposes
                // it.
                progress.Hide();
            }
            // On an error the screen stays open. On success it returns Ok with the new group id,
            // which is empty when editing.
            if (!string.IsNullOrWhiteSpace(errorText))
                messages.ShowMessage(errorText, MessageColor.Red);
            else
            {
                Intent intent = new Intent();
                intent.PutExtra(ActivityConsts.NEWGROUP, newGroupId);
                SetResult(Result.Ok, intent);
                Finish();
            }
        }

        /// <summary>
        /// Members of IMultiSelectAdapter. This activity hosts the list and uses no action mode, so
        /// selection goes only through OnClick.
        /// </summary>
        public AndroidX.AppCompat.App.AppCompatActivity ActionActivity
        {
            get { return this; }
        }

        public AndroidX.AppCompat.View.ActionMode ActionMode
        {
            get { return null; }
        }

        /// <summary>
        /// Every tap clears any shown error and toggles the tapped row. The row's position matches
        /// its index in the friends list.
        /// </summary>
        public void OnClick(global::Android.Views.View v, int position)
        {
            messages.HideMessage();
            adapter.ToggleSelection(position);
        }

        protected override void OnCreate(Bundle savedInstanceState)
        {
            base.OnCreate(savedInstanceState);
            // Registered with this activity as lifecycle owner, so back presses reach BackPressed
            // while the activity is active.
            this.OnBackPressedDispatcher.AddCallback(this, new BackPressed(this));
            SetContentView(Resource.Layout.group_layout_activity);
            // The fields need the inflated layout, so injection comes after SetContentView.
            Cheeseknife.Inject(this);
            toolbar = SetToolBar(true, true, true);
            groupId = Intent.GetStringExtra(ActivityConsts.GROUPID);
            isBroadcast = Intent.GetBooleanExtra(ActivityConsts.BROADCAST, false);
            messages = new MessageHelper(this, false);
            btnAddGroup.Click += AddGroupClick;
            edtGroupname.Hint = ProfilesResources.GroupInputHint;
            edtGroupname.TextChanged += GroupnameTextChanged;
            PictureButton.Text = ProfilesResources.GroupPicture;
            PictureButton.Click += PictureButtonClick;
            // Shows a plus icon in create mode and a check icon when editing.
            btnAddGroup.SetImageDrawable(IconHelper.Drawable(this, string.IsNullOrWhiteSpace(groupId) ?
                   GoogleMaterial.Icon.GmdAdd : GoogleMaterial.Icon.GmdCheck, 15, Android.Resource.Color.White));
            ifUIHelper = new ImageFileUIHelper(this);
        }

        /// <summary>
        /// This is async void, so creation does not wait for it. The adapter exists only once the
        /// friends query has returned.
        /// </summary>
        protected override async void OnPostCreate(Bundle savedInstanceState)
        {
            base.OnPostCreate(savedInstanceState);
            List<FriendsOverview> friends = await GroupsDb.GetSelectableFriends(Globals.User.Id, groupId);
            RecyclerView.LayoutManager layoutManager = new LinearLayoutManager(this);
            adapter = new FriendsAdapter(this, this, Globals.User, false);
            RecyclerHelper.ConfigureRecycler(List, layoutManager, adapter, null, true, false);
            adapter.IsFirstLoad = true;
            // Adapter positions follow this list, which the preselection loop below relies on.
            adapter.Friends = friends;
            adapter.NotifyDataSetChanged();
            // Reset here, then replaced by the stored picture when editing.
            profilePicture = string.Empty;
            toolbar.Title = isBroadcast ? MenuResources.NewBroadcast : MenuResources.NewGroup;
            if (!string.IsNullOrWhiteSpace(groupId))
            {
                toolbar.Title = isBroadcast ? MenuResources.EditBroadcast : MenuResources.EditGroup;
                // In edit mode the name is shown read-only in a label instead of the editor.
                edtGroupname.Visibility = ViewStates.Gone;
                lblGroupname.Visibility = ViewStates.Visible;
                lblGroupname.Selected = true;
                GroupNameAndPicture gnp = await GroupsDb.GetGroupNameAndPicture(Globals.User.Id, groupId);
                if (gnp != null)
                {
                    profilePicture = gnp.Picture;
                    lblGroupname.Text = gnp.Name;
                }
                // Each friend who is already a member is toggled on. For example, members {x} with
                // friends [w, x] selects position 1.
                oldMembers = await GroupsDb.GetGroupMembers(Globals.User.Id, groupId, false);
                for (int i = 0; i < friends.Count; i++)
                {
                    if (oldMembers.Contains(friends[i].Id))
                    {
                        adapter.ToggleSelection(i);
                    }
                }
            }
            // Passes the picture together with a group or broadcast image type.
            ifUIHelper.SetProfileImage(GroupPicture, profilePicture, isBroadcast ? 
                UserImageType.Broadcast : UserImageType.Group);
        }

        /// <summary>
        /// Handles only successful crop results; other request codes do nothing beyond the base
        /// call.
        /// </summary>
        protected override async void OnActivityResult(int requestCode, [GeneratedEnum] Result resultCode, Intent data)
        {
            base.OnActivityResult(requestCode, resultCode, data);
            if (resultCode == Result.Ok && requestCode == CropImage.CropImageActivityRequestCode)
            {
                CropImage.ActivityResult result = CropImage.GetActivityResult(data);
                // The converted cropped image replaces profilePicture, which AddGroupClick later
                // saves.
                profilePicture = await ifUIHelper.GetBase64FromUri(result.Uri, 200, 200, ContentResolver);
                ifUIHelper.SetProfileImage(GroupPicture, profilePicture, isBroadcast ? UserImageType.Broadcast : UserImageType.Group);
            }
        }

        /// <summary>
        /// Delete is offered only when editing an existing group.
        /// </summary>
        public override bool OnCreateOptionsMenu(IMenu menu)
        {
            if (!string.IsNullOrWhiteSpace(groupId))
            {
                IconHelper.PrepareDeleteMenu(this, null, menu);
            }
            return base.OnCreateOptionsMenu(menu);
        }

        public override bool OnOptionsItemSelected(global::Android.Views.IMenuItem item)
        {
            switch (item.ItemId)
            {
                // The toolbar home button cancels without saving.
                case Android.Resource.Id.Home:
                    SetResult(Result.Canceled);
                    Finish();
                    return true;
                case Resource.Id.action_delete:
                    MessagesHelper messagesHelper = new MessagesHelper();
                    // After confirmation, saves an empty member set, asks the previous members to
                    // synchronize, and returns Ok.
                    messagesHelper.OnYes += async () =>
                    {
                        await GroupsDb.EditGroupMembers(Globals.User.Id, groupId, new HashSet<RtcGroupMember>(), false, true, true);
                        Globals.Client.SendSynchronize(Globals.User.Id, oldMembers);
                        SetResult(Result.Ok);
                        Finish();
                    };

                    messagesHelper.AskDeleteGroup();

                    return true;
            }
            return base.OnOptionsItemSelected(item);
        }

        /// <summary>
        /// A back press cancels just like the home button; the callback is enabled from
        /// construction.
        /// </summary>
        private class BackPressed : AndroidX.Activity.OnBackPressedCallback
        {
            private readonly GroupActivity activity;
            public BackPressed(GroupActivity activity) : base(true)
            {
                this.activity = activity;
            }

            public override void HandleOnBackPressed()
            {
                activity.SetResult(Result.Canceled);
                activity.Finish();
            }
        }
    }
}
