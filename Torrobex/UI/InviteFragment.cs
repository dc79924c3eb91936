/*
 * Dialog that presents an invitation to a profile: the profile's picture, name and background, a
 * message that names both the invited user and the profile, and one accept button. The user and
 * the invite come in through the constructor. When the fragment is rebuilt through the
 * parameterless constructor, they come back from saved state instead, because both are written out
 * as JSON in OnSaveInstanceState and read back in OnCreate. Accepting passes the user and the
 * invite's profile to InvitesHelper.SendInvite and then closes the dialog.
 */
using Android.OS;
using Android.Views;
using Android.Widget;
using AndroidX.AppCompat.Widget;
using AndroidX.Fragment.App;
using Torrobex.Auth;
using Torrobex.Common;
using Torrobex.Json;
using Torrobex.Resources.Strings;
using Torrobex.Shared;
using Com.Elretia.Typeface;
using System;

              

namespace Torrobex.UI
{
    internal class InviteFragment : DialogFragment
    {
        /// <summary>
        /// Bundle keys under which the user and the invite are stored as JSON strings.
        /// </summary>
        private readonly string USERSTATE = "USERSTATE";
        private readonly string INVITESTATE = "INVITESTATE";

        private Invite invite;
        private UserInfo user;

        /// <summary>
        /// Used when the fragment is recreated; in that case user and invite are filled in OnCreate
        /// from the saved bundle.
        /// </summary>
        public InviteFragment() { Init(); }
        internal InviteFragment(UserInfo User,
                                Invite Invite)
        {
            Init();

            user = User;
            invite = Invite;
        }

        #region Dialogo

        public override void OnCreate(Bundle savedInstanceState)
        {
            base.OnCreate(savedInstanceState);

            // The bundle is null on first creation, so restoring only happens on recreation; blank
            // strings leave the fields unset.
            if (savedInstanceState != null)
            {
                var strUser = savedInstanceState.GetString(USERSTATE);
                var strInvite = savedInstanceState.GetString(INVITESTATE);

                if (!string.IsNullOrWhiteSpace(strUser))
                {
                    user = JsonHelper.ConvertToObject<UserInfo>(strUser);
                }

                if (!string.IsNullOrWhiteSpace(strInvite))
                {
                    invite = JsonHelper.ConvertToObject<Invite>(strInvite);
                }
            }
        }

        public override void OnSaveInstanceState(Bundle outState)
        {
            base.OnSaveInstanceState(outState);

            outState.PutString(USERSTATE, JsonHelper.ConvertToJson(user));
            outState.PutString(INVITESTATE, JsonHelper.ConvertToJson(invite));
        }

        public override View OnCreateView(LayoutInflater inflater, ViewGroup container, Bundle savedInstanceState)
        {
            return inflater.Inflate(Resource.Layout.fragment_invite, container);
        }

        public override void OnViewCreated(View view, Bundle savedInstanceState)
        {
            base.OnViewCreated(view, savedInstanceState);

            #region Configuration

            AppCompatButton btnInvite = view.FindViewById<AppCompatButton>(Resource.Id.btnInvite);

            btnInvite.Text = ProfilesResources.AcceptInvite;
            // The text colour is chosen to contrast with the theme's background: white on dark,
            // black otherwise.
            btnInvite.SetTextColor(ThemeHelper.IsDarkBack ? Android.Graphics.Color.White : Android.Graphics.Color.Black);
            btnInvite.Click += InviteButtonClick;
            // The icon goes in the left compound slot only; the other three slots are cleared.
            btnInvite.SetCompoundDrawablesWithIntrinsicBounds
            (
                IconHelper.Drawable(Context, GoogleMaterial.Icon.GmdPersonAdd,
                                           22,
                                           0,
                                           0),
                null,
                null,
                null
            );

            TextView txtProfileName = view.FindViewById<TextView>(Resource.Id.lblProfileNameFragment);

            // This requires invite to be set by now, either through the constructor or from
            // restored state.
            txtProfileName.Text = invite.Profile.Name;

            ImageView profilePic = view.FindViewById<ImageView>(Resource.Id.ProfilePicture);

            ifUIHelper.SetProfileImageAsync(profilePic,
                                            invite.Profile.Picture,
                                            UserImageType.User,
                                            ifUIHelper.DPToPixel(4),
                                            "AAAAAA");

            // Uses the cover image when there is one, and otherwise falls back to the profile
            // picture; the last argument is true exactly in that fallback case.
            SetBackgroundImage(view,
                               string.IsNullOrWhiteSpace(invite.Profile.CoverImage) ? invite.Profile.Picture : invite.Profile.CoverImage,
                               string.IsNullOrWhiteSpace(invite.Profile.CoverImage));

            TextView txtMessage = view.FindViewById<TextView>(Resource.Id.message);

            // Builds two messages separated by a blank line: the first is formatted with the
            // invited user's name, the second with the profile's name.
            txtMessage.Text = string.Format(ProfilesResources.InviteTo, user.Name) + "\r\n\r\n" + string.Format(ProfilesResources.InviteFrom, invite.Profile.Name);

            #endregion
        }

        private void InviteButtonClick(object sender, EventArgs e)
        {
            var invitesHelper = new InvitesHelper(Activity);

            // Only the profile from the invite is sent along with the user; the third argument is
            // passed as null.
            invitesHelper.SendInvite(user, invite.Profile, null);

            // The dialog closes right after the send call, without waiting on any result.
            Dismiss();
        }

        #endregion
    }
}
