/*
 * Subclasses call the extended OnCreate overload, which first reads the user and friend ids from
 * the intent and loads both profiles, then injects the toolbar views, shows the friend's name,
 * picture and status, and creates a PeerHelper for that friend. userId, friendId and friend are
 * shared by every member here, so later calls such as SetStatus and OnProfileReceived depend on
 * them. Send results from the PeerHelper go through HandleSendResult, which shows a toast or
 * message bar and refreshes the status. CommHelper registration in OnPostCreate and removal in
 * OnDestroy bound the time in which profile and connection callbacks arrive, and those callbacks
 * post their view updates to the main thread.
 */
using System;
using Android.Content;
using Android.Graphics.Drawables;
using Android.OS;
using Android.Views;
using Android.Widget;
using Com.Lilarcor.Cheeseknife;
using Com.Elretia.Typeface;

using Torrobex.Common;
using Torrobex.Communication;
using Torrobex.Resources.Strings;
using Torrobex.Shared;
using Torrobex.Data;

namespace Torrobex.UI
{
    // Base for screens about one contact or group: loads both profiles from the intent, fills the
    // toolbar and reacts to connection and send results.
    [Android.Runtime.Preserve(AllMembers = true)]
    #pragma warning disable XI0001
    internal class CommActivity : MultiSelectActivity, ICommListner
    #pragma warning restore XI0001
    {
        /// <summary>
        /// Kept from OnCreate so that later SetProfile calls redraw the picture with the same
        /// border.
        /// </summary>
        private int circleBorder;
        /// <summary>
        /// Set in OnCreate before SetProfile runs, so LoadProfileImage already sees the caller's
        /// choice.
        /// </summary>
        private bool clickableToolbar;
        private string circleBorderColor;
        protected string userId;
        protected string friendId;
        protected ShortProfile user;
        protected ShortProfile friend;
        /// <summary>
        /// Created only when a friend profile was loaded; it stays null otherwise.
        /// </summary>
        protected PeerHelper peerHandler;
        protected bool useFullSizeProfile;
        protected ImageFileUIHelper ifUIHelper;

        private bool isFirst = true;
        /// <summary>
        /// When false, SetStatus leaves the status line and lock icon untouched.
        /// </summary>
        protected bool canSetStatus = true;

        [InjectView(Resource.Id.imgLock)] [Android.Runtime.Preserve(Conditional = true)] protected ImageView imgLock;
        [InjectView(Resource.Id.lblStatus)] [Android.Runtime.Preserve(Conditional = true)] protected TextView lblStatus;
        [InjectView(Resource.Id.lblProfileName)] [Android.Runtime.Preserve(Conditional = true)] protected TextView lblProfileName;

        private void ProfileNameClick(object sender, EventArgs e)
        {
            // A null friend gives null == false, which is false, so groups and missing profiles do
            // nothing.
            if ((friend?.IsGroup == false) && !string.IsNullOrWhiteSpace(friendId))
            {
                var CommonFunctions = new CommonFunctions(this);
                CommonFunctions.StartFriendActivity(friendId);
            }
        }

        /// <summary>
        /// The user falls back to the global user when the intent carries none; the friend stays
        /// null without a friend id, and OnStart then finishes the activity.
        /// </summary>
        private void InitUsers()
        {
            userId = Intent.GetStringExtra(ActivityConsts.USERID);
            // Falls back to the signed-in global user, which may itself be null and leave user
            // unloaded.
            if (string.IsNullOrWhiteSpace(userId)) { userId = Globals.User?.Id; }
            if (!string.IsNullOrWhiteSpace(userId))
            {
                // RunSync blocks the calling thread, here the UI thread during OnCreate, until the
                // profile is read.
                user = AsyncHelper.RunSync(() => AccountsDb.GetShortProfile(userId));
            }
            friendId = Intent.GetStringExtra(ActivityConsts.FRIENDID);
            if (!string.IsNullOrWhiteSpace(friendId))
            {
                // The friend is looked up under both ids, so its profile belongs to this user's
                // contact list.
                friend = AsyncHelper.RunSync(() => FriendsDb.GetFriendProfile(userId, friendId));
            }
        }

        protected void LoadProfileImage(int ResourceId, int CircleBorder, string CircleBorderColor)
        {
            var Image = FindViewById<ImageView>(ResourceId);
            if(Image != null)
            {
                // Removing the handler before adding it keeps exactly one subscription, since
                // SetProfile can reload the picture many times.
                if (clickableToolbar) { Image.Click -= ProfileNameClick; Image.Click += ProfileNameClick; }
                // Image type example: a group with Broadcast set uses Broadcast, a group without
                // it uses Group, and any non-group uses User.
                ifUIHelper.SetProfileImageAsync(Image, friend.Picture, friend.IsGroup ? friend.Broadcast ? UserImageType.Broadcast : UserImageType.Group : UserImageType.User, CircleBorder, CircleBorderColor);
            }
        }

        /// <summary>
        /// Async void: exceptions, including those after the await, are swallowed by the catch. An
        /// empty Label derives the status from group members, online state or last-seen time.
        /// </summary>
        protected async void SetStatus(string Label, string LabelPrefix = "")
        {
            try
            {
                // Layouts lacking either the status label or the lock icon never get a status.
                if (canSetStatus && lblStatus != null && imgLock != null)
                {
                    bool IsOnline = false;
                    if (!string.IsNullOrWhiteSpace(Label))
                    {
                        // The lock starts hidden on both branches and is shown again only for an
                        // online one-to-one contact.
                        imgLock.Visibility = ViewStates.Gone;
                    }
                    else
                    {
                        imgLock.Visibility = ViewStates.Gone;
                        if (friend.IsGroup)
                        {
                            // For groups the status line lists the member names instead of an
                            // online state.
                            Label = GroupsDb.GetGroupMemberNames(userId, friend.Id);
                        }
                        else
                        {
                            // IsOnline is filled here; it stays false for groups and for explicit
                            // labels.
                            Label = StringHandler.ResolveRealStateString(userId, friendId, out IsOnline);
                            if (IsOnline)
                            {
                                imgLock.Visibility = ViewStates.Visible;
                            }
                            else if (await FriendsDb.GetLastOnline(userId, friendId) is long LastOnline && LastOnline != 0)
                            {
                                // Only an offline contact with a nonzero last-online time gets
                                // "Last seen", so a zero time keeps the resolved state string.
                                Label = GlobalResources.LastSeen + ": " + ConversationHelper.GetLocalTimestamp(LastOnline, true, 0);
                            }
                        }
                    }
                    // Going online clears any offline notice still shown in the message bar.
                    if (IsOnline) { HideMessageBar(); }
                    // The prefix is added to explicit and derived labels alike, so a non-blank
                    // prefix always produces a status.
                    Label = LabelPrefix + Label;
                    // A blank result leaves the previous status text in place.
                    if (!string.IsNullOrWhiteSpace(Label))
                    {
                        lblStatus.Text = Label;
                        // Selecting the label lets a marquee-ellipsized TextView scroll its text.
                        lblStatus.Selected = true;
                    }
                }
            }
            catch { }
        }

        protected void SetProfile()
        {
            // An empty label makes SetStatus derive the status; friend must be non-null here and
            // in the two steps below.
            SetStatus(string.Empty);
            if (lblProfileName != null)
            {
                lblProfileName.Text = friend.Name;
                lblProfileName.Selected = true;
            }
            LoadProfileImage(Resource.Id.imgProfile, circleBorder, circleBorderColor);
        }

        /// <summary>
        /// The in-layout message bar is used only in ChatActivity; elsewhere, or without the bar, a
        /// toast is shown.
        /// </summary>
        protected void ShowToastMessage(string message, bool showAsBar, int length, MessageColor color = MessageColor.Blue)
        {
            // The bar is looked up only when requested in a ChatActivity; for example showAsBar
            // true in any other activity yields null and falls back to a toast.
            var MsgBar = showAsBar && this is ChatActivity ? FindViewById<LinearLayout>(Resource.Id.lytMsgBar) : null;
            if (MsgBar == null)
            {
                MessagesHelper.ShowMessageToast(message, length);
            }
            else
            {
                var MsgText = FindViewById<TextView>(Resource.Id.lblMsgBarMessage);
                var MsgClose = FindViewById<ImageView>(Resource.Id.btnMsgBarClose);
                MsgText.Text = message;
                MsgClose.SetImageDrawable(IconHelper.Drawable(this, GoogleMaterial.Icon.GmdInfoOutline, 16, Android.Resource.Color.White));
                // Yellow maps to PrimaryBright, Red to RedError, and Blue or any other value to
                // ColorPrimary.
                MsgBar.SetBackgroundColor(new Android.Graphics.Color(AndroidX.Core.Content.ContextCompat.GetColor(this, color == MessageColor.Yellow ? Resource.Color.PrimaryBright : color == MessageColor.Red ? Resource.Color.RedError : Resource.Color.ColorPrimary)));
                MsgBar.Visibility = ViewStates.Visible;
                MsgText.Selected = true;
            }
        }

        protected void HideMessageBar()
        {
            var MsgBar = FindViewById<LinearLayout>(Resource.Id.lytMsgBar);
            // The ChatActivity check keeps other screens' layouts untouched even if they contain a
            // view with this id.
            if (MsgBar != null && this is ChatActivity)
            {
                MsgBar.Visibility = ViewStates.Gone;
            }
        }

        /// <summary>
        /// Returns the error string at once while the UI update is posted to the main thread, so it
        /// may run after the caller continues.
        /// </summary>
        protected string HandleSendResult(CallResult Result, bool ShowError = true)
        {
            // The string is resolved on the calling thread so the caller can use it without
            // waiting for the posted block.
            string Error = StringHandler.ResolveCallResultString(Result);
            Xamarin.Essentials.MainThread.BeginInvokeOnMainThread(() =>
            {
                // The non-short-circuit & still evaluates both sides; offline results never show
                // an error, only hide the bar.
                if (Result != CallResult.Offline & ShowError && !string.IsNullOrWhiteSpace(Error))
                {
                    // The message bar is requested only for SelfOffline in a one-to-one chat;
                    // every other shown error becomes a toast.
                    ShowToastMessage(Error, Result == CallResult.SelfOffline && !friend.IsGroup, 4);
                }
                else { HideMessageBar(); }
                // The status is refreshed after every result, whether or not an error was shown.
                SetStatus(string.Empty);
            });
            return Error;
        }

        /// <summary>
        /// InitUsers must run before base.OnCreate and layout setup, since theme, toolbar and
        /// profile all read friend.
        /// </summary>
        protected virtual void OnCreate(Bundle savedInstanceState, int LayoutResId, int CircleBorder, string CircleBorderColor, bool ClickableToolbar = true, bool CanSetTheme = true, bool CanSetBackground = true)
        {
            circleBorder = CircleBorder;
            circleBorderColor = CircleBorderColor;
            InitUsers();
            base.OnCreate(savedInstanceState, CanSetTheme);
            SetContentView(LayoutResId, CanSetBackground);
            // Injection fills imgLock, lblStatus and lblProfileName; they are null until here, so
            // the view setup below must follow it.
            Cheeseknife.Inject(this);
            // FLAG_SECURE blocks screenshots and hides content in the recent apps view.
            Window.SetFlags(WindowManagerFlags.Secure | WindowManagerFlags.Secure, WindowManagerFlags.Secure | WindowManagerFlags.Secure);
            // A helper already assigned, for instance by a subclass, is kept.
            if (ifUIHelper == null) { ifUIHelper = new ImageFileUIHelper(this); }
            clickableToolbar = ClickableToolbar;
            // Media, friend and call screens get a white lock; others use the theme icon colour.
            imgLock?.SetImageDrawable(IconHelper.Drawable(this, GoogleMaterial.Icon.GmdLock, 0, this is MediaActivity || this is FriendActivity || this is CallActivity ? Android.Resource.Color.White : IconHelper.GetColor()));
            if (clickableToolbar && lblProfileName != null) { lblProfileName.Click += ProfileNameClick; }
            if (lblStatus != null)
            {
                // This placeholder shows until SetStatus, which is async, writes the derived
                // status.
                lblStatus.Text = GlobalResources.StatusReady;
                lblStatus.Selected = true;
            }
            // Without a friend no profile is shown and no peer helper exists; OnStart then
            // finishes the activity.
            if (friend != null)
            {
                SetProfile();
                peerHandler = new PeerHelper(userId, friend);
                // Each result in a batch is handled separately, so each posts its own UI update
                // and status refresh.
                peerHandler.OnNewResult += (Results) =>
                {
                    foreach (var Result in Results)
                    {
                        HandleSendResult(Result.CallResult);
                    }
                };
            }
        }

        protected override void OnPostCreate(Bundle savedInstanceState)
        {
            base.OnPostCreate(savedInstanceState);
            // Registering here starts OnProfileReceived and OnConnectionChanged callbacks;
            // OnDestroy removes the registration.
            CommHelper.Register(this);
            // The first OnPostCreate skips SetStatus because OnCreate already set it; later calls
            // refresh it.
            if (isFirst)
            {
                isFirst = false;
            }
            else { SetStatus(string.Empty); }
        }

        protected override void OnDestroy()
        {
            CommHelper.Unregister(this);
            base.OnDestroy();
        }

        protected override void OnStart()
        {
            base.OnStart();
            // IsActive is true after OnStart, OnRestart and OnResume and false after OnPause and
            // OnStop, so a paused but visible screen counts as inactive.
            IsActive = true;
            // Finish runs after base.OnStart so the lifecycle call completes before the activity
            // closes.
            if (friend == null) { Finish(); }
        }

        protected override void OnStop()
        {
            base.OnStop();
            IsActive = false;
        }

        protected override void OnPause()
        {
            base.OnPause();
            IsActive = false;
        }

        protected override void OnRestart()
        {
            base.OnRestart();
            IsActive = true;
        }

        protected override void OnResume()
        {
            base.OnResume();
            IsActive = true;
        }

        public ShortProfile User { get { return user; } }
        public ShortProfile Friend { get { return friend; } }
        public bool IsActive { get; private set; }
        internal PeerHelper PeerHandler { get { return peerHandler; } }

        public override bool OnOptionsItemSelected(IMenuItem item)
        {
            switch (item.ItemId)
            {
                // The toolbar's up button simply closes this screen.
                case Android.Resource.Id.Home:
                    Finish();
                    return true;
                case Resource.Id.mnuSelfItemCall:
                case Resource.Id.mnuItemCall:
                    CommonFunctions Functions = new CommonFunctions(this);
                    // The last argument is true only for mnuItemCall and false for
                    // mnuSelfItemCall.
                    Functions.StartCall(userId, friendId, item.ItemId == Resource.Id.mnuItemCall);
                    return true;
                default:
                    return base.OnOptionsItemSelected(item);
            }
        }

        /// <summary>
        /// Reloads the friend from the database rather than using Profile, which only signals a
        /// change.
        /// </summary>
        public virtual async void OnProfileReceived(ShortProfile Profile)
        {
            if (Profile != null)
            {
                // The field is replaced by the reload result before it is checked, so a failed
                // lookup leaves friend null.
                friend = await FriendsDb.GetFriendProfile(userId, friendId);
                if (friend != null)
                {
                    Xamarin.Essentials.MainThread.BeginInvokeOnMainThread(() =>
                    {
                        SetProfile();
                        // With the Modern background theme the background is repainted from the
                        // new profile, except on FriendActivity.
                        if (ThemeHelper.BackTheme == ThemeHelper.BackColors.Modern && !(this is FriendActivity))
                        {
                            SetProfileBackground(friend);
                        }
                    });
                }
            }
        }

        public virtual void OnConnectionChanged()
        {
            // SetStatus touches views, so it is posted to the main thread rather than run on the
            // callback's thread.
            Xamarin.Essentials.MainThread.BeginInvokeOnMainThread(() => SetStatus(string.Empty));
        }
    }
}
