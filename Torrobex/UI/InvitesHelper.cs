/*
 * Handles the invite flows for one activity: scanning an invite QR code, turning a scanned link
 * into an invite, and sending, accepting or declining invites. Each outgoing action builds one
 * profile that describes the current user and passes it with the target ids to the server client.
 * Accept and decline update the local friend store only after the server call succeeds. A new
 * invite that cannot be sent is queued locally instead. The activity passed to the constructor is
 * shared by the scanner, the navigation helpers and the result-returning screen it starts.
 */
using Torrobex.Auth;
using Torrobex.Communication;
using Torrobex.Data;
using Torrobex.Shared;
using Com.Google.Zxing.Integration.Android;
using Java.Lang;
using System;
using System.Collections.Generic;
using System.Threading.Tasks;
using Android.Content;
using Android.Widget;
using Torrobex.Resources.Strings;
using Torrobex.Common;
using View = Android.Views.View;
using Android.Views;
using Com.Elretia.Typeface;
using AndroidX.Emoji.Widget;
using Xamarin.Essentials;

namespace Torrobex.UI
{
    class InvitesHelper
    {
        Android.App.Activity activity;

        /// <summary>
        /// Opens the friend screen for the given profile id through a helper bound to the stored
        /// activity.
        /// </summary>
        private void ShowFriend(string ProfileId)
        {
            CommonFunctions common = new CommonFunctions(activity);
            common.StartFriendActivity(ProfileId);
        }

        /// <summary>
        /// Subscribed to the confirmation event in HandleInvites when an invite already exists; it
        /// starts the invites screen for the current user, and its result returns to the stored
        /// activity with this request code.
        /// </summary>
        private void OnYesClick()
        {
            var intent = new Intent(activity, typeof(InvitesActivity));
            intent.PutExtra(ActivityConsts.USERID, Globals.User.Id);
            activity.StartActivityForResult(intent, 3);
        }

        private readonly string InvitePath = "/invite";
        private readonly string ServerScheme = "https";
        private readonly string ServerUrl = "www.invites.example";

        /// <summary>
        /// The activity is kept for the lifetime of the helper and is used by every method that
        /// starts another screen.
        /// </summary>
        internal InvitesHelper(Android.App.Activity Activity)
        {
            activity = Activity;
        }

        /// <summary>
        /// Starts the ZXing scanner with a custom capture screen, accepting QR codes only, with no
        /// beep and a locked orientation; the scan result is delivered to the activity's result
        /// callback, not returned from here.
        /// </summary>
        internal void StartInvites()
        {
            IntentIntegrator integrator = new IntentIntegrator(activity);
            integrator.SetBeepEnabled(false);
            integrator.SetOrientationLocked(true);
            integrator.SetDesiredBarcodeFormats(new string[] { "QR_CODE" });
            integrator.SetPrompt(GlobalResources.ConnectMe);
            integrator.SetCaptureActivity(Class.FromType(typeof(ConnectActivity)));
            integrator.InitiateScan();
        }

        /// <summary>
        /// Shared by accept and decline: selected profiles collapse to a set of ids, so duplicates
        /// are sent once, and a single sender profile stamped with the current UTC ticks carries
        /// the answer type and finished flag.
        /// </summary>
        private async Task<bool> SendInvites(UserInfo user, InviteType sendType, bool finished, HashSet<InviteProfile> selectedInvites)
        {
            HashSet<string> ids = new HashSet<string>();
            foreach (InviteProfile profile in selectedInvites)
            {
                ids.Add(profile.Id);
            }
             
            InviteProfile fromProfile = new InviteProfile()
            {
                Id = user.Id,
                Name = user.Name,
                Finished = finished,
                InviteType = sendType,
                Picture = user.Picture,
                TimeTicks = DateTime.UtcNow.Ticks
            };

            // ConfigureAwait(false) means the code after this await does not resume on the
            // captured context.
            bool saved = await Globals.Client.SaveInvite(fromProfile, ids).ConfigureAwait(false);
            return saved;
        }

        /// <summary>
        /// Returns null unless the scheme, host and path all match the expected values
        /// (case-insensitive) and the server returns a profile for the link id.
        /// </summary>
        internal async Task<Invite> GetInvite(string scheme, string server, string path)
        {
            Invite invite = null;
            MessagesHelper messagesHelper = new MessagesHelper();
            // The progress indicator covers both the checks and the server lookup, and it is
            // hidden before it is disposed.
            using (var progress = messagesHelper.ShowProgress(ProfilesResources.LoadInvite))
            {
                if (!string.IsNullOrWhiteSpace(path) && !string.IsNullOrWhiteSpace(scheme) && !string.IsNullOrWhiteSpace(server)
                    && server.Equals(ServerUrl, StringComparison.InvariantCultureIgnoreCase) && scheme.Equals(ServerScheme, StringComparison.InvariantCultureIgnoreCase) && path.StartsWith(InvitePath, StringComparison.InvariantCultureIgnoreCase))
                {
                    // The id is whatever follows the last slash: "/invite/ab12" gives "ab12",
                    // "/invite/" gives an empty id and therefore null, and a bare "/invite" gives
                    // "invite", which is looked up as is.
                    string linkId = path.Substring(path.LastIndexOf('/') + 1);
                    if (!string.IsNullOrWhiteSpace(linkId))
                    {
                        InviteProfile profile = await Globals.Client.GetInvite(linkId);
                        if (profile != null)
                        {
                            invite = new Invite()
                            {
                                LinkId = linkId,
                                Profile = profile
                            };
                        }
                    }
                }

                progress.Hide();
            }

            return invite;
        }

        /// <summary>
        /// Sends the acceptance before any local change, so a failed send leaves the stored invites
        /// untouched and returns a result with its default values.
        /// </summary>
        internal async Task<InviteAcceptResult> AcceptInvites(Torrobex.Auth.UserInfo user, bool finished, HashSet<InviteProfile> invitesToAccept)
        {
            InviteAcceptResult inviteResult = new InviteAcceptResult();
            bool sended = await SendInvites(user, InviteType.Accepted, finished, invitesToAccept);
            if (!sended)
            {
                MessagesHelper.ShowNoAnswer();
                return inviteResult;
            }

            // The stored invites are removed first, and then the accepted profiles are inserted as
            // friends; only the insert's FriendsAdded count is copied into the result.
            inviteResult.Saved = await FriendsDb.DeleteInvites(user.Id, invitesToAccept);
            InsertFriendResult friendResult = await FriendsDb.InsertFriends(user.Id, invitesToAccept, finished);
            inviteResult.FriendsAdded = friendResult.FriendsAdded;

            return inviteResult;
        }

        /// <summary>
        /// Loads the stored invites and sorts each one into a list by its own InviteType; profiles
        /// of any other type are dropped.
        /// </summary>
        internal async Task<InviteLists> GetInvitesToHandle(string userId)
        {
            InviteLists lists = new InviteLists();
            List<InviteProfile> invites = await FriendsDb.GetInvites(userId, InviteType.Accepted, true);
            foreach (InviteProfile profile in invites)
            {
                switch (profile.InviteType)
                {
                    case InviteType.Accepted:
                        lists.AcceptedInvites.Add(profile);
                        break;
                    case InviteType.NewInvite:
                        lists.NewInvites.Add(profile);
                        break;
                    case InviteType.NotAccepted:
                        lists.NotAcceptedInvites.Add(profile);
                        break;
                }
            }

            return lists;
        }

        /// <summary>
        /// A named profile is stored as an unfinished friend before sending. The double opt-in
        /// setting decides whether the recipient gets a NewInvite or an already Accepted invite. If
        /// the send fails, the invite is queued for a later send, and the user is told it was saved
        /// rather than sent.
        /// </summary>
        internal async void SendInvite(UserInfo user, InviteProfile profile, MessagesHelper helper = null)
        {
            if (!string.IsNullOrWhiteSpace(profile.Name))
            {
                await FriendsDb.InsertFriends(user.Id, new HashSet<InviteProfile> { profile }, false);
            }

            bool doubleOptIn = await SettingsDb.GetGlobalBoolValueAsync(SettingsDb.DOUBLEOPTIN, false);
            if (helper == null)
            {
                // A caller can pass its own helper so that its messages appear through it;
                // otherwise a new one is created.
                helper = new MessagesHelper();
            }

            HashSet<string> toUserIds = new HashSet<string>() { profile.Id };
            InviteProfile fromUser = new InviteProfile()
            {
                Id = user.Id,
                Name = user.Name,
                Picture = user.Picture,
                TimeTicks = DateTime.UtcNow.Ticks,
                InviteType = doubleOptIn ? InviteType.NewInvite : InviteType.Accepted
            };

            //Send Invite
            bool sended = await Globals.Client.SaveInvite(fromUser, toUserIds);
            if (sended)
            {
                helper.ShowInviteSended();
            }
            else
            {
                await FriendsDb.SaveInviteForLaterSend(fromUser, toUserIds);
                helper.ShowInviteSaved();
            }
        }

        /// <summary>
        /// Chooses the action from the existing relationship: with none, an invite is sent; with a
        /// pending invite, the user is asked whether to open the invites screen; with friends, a
        /// dialog is shown if toast is false, otherwise a toast followed by the friend screen.
        /// </summary>
        internal void HandleInvites(RelationshipType relationship, InviteProfile profile, bool toast = true)
        {
            MessagesHelper helper = new MessagesHelper();
            switch (relationship)
            {
                case RelationshipType.None:
                    SendInvite(Globals.User, profile, helper);
                    break;
                case RelationshipType.Invited:
                    helper.OnYes += OnYesClick;
                    helper.AskInviteExists();
                    break;
                case RelationshipType.Friends:
                    if (!toast)
                    {
                        helper.ShowAlreadyFriends();
                    }
                    else
                    {
                        MessagesHelper.ToastAlreadyFriends();
                        ShowFriend(profile.Id);
                    }
                    
                    break;
            }
        }

        /// <summary>
        /// An empty set returns false without any call. Invites already of type NotAccepted skip
        /// the server send; any other type first sends a NotAccepted answer and stops with a
        /// no-answer message if that fails.
        /// </summary>
        internal async Task<bool> DeleteInvites(UserInfo user, InviteType type, HashSet<InviteProfile> invitesToDelete)
        {
            bool deleted = false;
            if (invitesToDelete.Count > 0)
            {
                bool sended = type == InviteType.NotAccepted;
                if (!sended)
                {
                    sended = await SendInvites(user, InviteType.NotAccepted, false, invitesToDelete);
                }

                if (!sended)
                {
                    MessagesHelper.ShowNoAnswer();
                    return deleted;
                }

                // Friend entries are deleted for every type except NewInvite; the return value
                // comes only from deleting the stored invites.
                if (type != InviteType.NewInvite)
                {
                    //Delete friends
                    List<string> ids = new List<string>();
                    foreach (InviteProfile profile in invitesToDelete)
                    {
                        ids.Add(profile.Id);
                    }

                    await FriendsDb.DeleteFriends(user.Id, ids);
                }

                deleted = await FriendsDb.DeleteInvites(user.Id, invitesToDelete);
            }

            return deleted;
        }
    }
}
