/*
 * Dialog that shows a user's short profile: name, picture, a cover background, and actions that
 * depend on how that user relates to the signed-in user. Non-friends get an invite button. Friends
 * get chat, audio call and video call buttons, plus a rename button when showEdit is set. The
 * constructor looks up the relationship synchronously. The relationship, the edit flag and the
 * profile (as JSON) are saved to the Bundle, so a recreated dialog gets them back in OnCreate. The
 * chat and call buttons dismiss the dialog before starting their action.
 */
using Android.Content;
using Android.Graphics;
using Android.Graphics.Drawables;
using Android.OS;
using Android.Views;
using Android.Widget;
using AndroidX.AppCompat.Widget;
using AndroidX.Fragment.App;
using Torrobex.Common;
using Torrobex.Communication;
using Torrobex.Data;
using Torrobex.Json;
using Torrobex.Resources.Strings;
using Torrobex.Shared;
using Com.Elretia.Typeface;
using System;

namespace Torrobex.UI
{
	internal class ProfileFragment : DialogFragment
	{
		private readonly string EDITSTATE = "EDITSTATE";
		private readonly string PROFILESTATE = "PROFILESTATE";
		private readonly string RELATIONSTATE = "RELATIONSTATE";

		/// <summary>
		/// Used when the system recreates the dialog; profile and relationship then come from the
		/// Bundle in OnCreate.
		/// </summary>
		public ProfileFragment() => Init();

		internal ProfileFragment(ShortProfile Profile, bool ShowEdit)
		{
			Init();

			profile = Profile;
			showEdit = ShowEdit;

			// RunSync blocks the calling thread until the database lookup returns.
			relationship = AsyncHelper.RunSync(() => FriendsDb.GetRelationship(Globals.User.Id, profile.Id));
		}

		private bool showEdit;
		private ShortProfile profile;
		private TextView lblProfileName;
		private RelationshipType relationship;

		public override void OnCreate(Bundle savedInstanceState)
		{
			base.OnCreate(savedInstanceState);

			if (savedInstanceState != null)
			{
				showEdit = savedInstanceState.GetBoolean(EDITSTATE);

				var profileJson = savedInstanceState.GetString(PROFILESTATE);
				if (!string.IsNullOrWhiteSpace(profileJson))
				{
					profile = JsonHelper.ConvertToObject<ShortProfile>(profileJson);
					// The relationship is only restored together with a non-blank profile JSON;
					// otherwise it keeps its default value.
					relationship = (RelationshipType)savedInstanceState.GetInt(RELATIONSTATE);
				}
			}
		}

		public override void OnSaveInstanceState(Bundle outState)
		{
			base.OnSaveInstanceState(outState);

			outState.PutBoolean(EDITSTATE, showEdit);
			outState.PutInt(RELATIONSTATE, Convert.ToInt32(relationship));
			outState.PutString(PROFILESTATE, JsonHelper.ConvertToJson(profile, false));
		}

		public override View OnCreateView(LayoutInflater inflater, ViewGroup container, Bundle savedInstanceState)
		{
			return inflater.Inflate(Resource.Layout.profileFragment, container);
		}

		public override void OnViewCreated(View view, Bundle savedInstanceState)
		{
			base.OnViewCreated(view, savedInstanceState);

			var cmdInviteFriend = view.FindViewById<AppCompatButton>(Resource.Id.cmdProfileInvite);
			cmdInviteFriend.Text = ProfilesResources.RequestFriendship;
			cmdInviteFriend.SetTextColor(ThemeHelper.IsDarkBack ? Color.White : Color.Black);
			// The invite button and the button row are mutually exclusive: invite shows only for
			// non-friends, the row only for friends.
			cmdInviteFriend.Visibility = relationship != RelationshipType.Friends ? ViewStates.Visible : ViewStates.Gone;

			var mainButtonsLayout = view.FindViewById<LinearLayout>(Resource.Id.lytProfileButtons);
			mainButtonsLayout.Visibility = relationship == RelationshipType.Friends ? ViewStates.Visible : ViewStates.Gone;

			lblProfileName = view.FindViewById<TextView>(Resource.Id.lblProfileName);
			lblProfileName.Text = profile.Name;

			var imgProfilePicturePreview = view!.FindViewById<ImageView>(Resource.Id.imgProfileProfilePicture)!;
			ifUIHelper.SetProfileImageAsync(imgProfilePicturePreview, profile.Picture, UserImageType.User, ifUIHelper.DPToPixel(4), "AAAAAA");

			// With no cover image, the profile picture is used as the background, and the last
			// argument is true exactly in that case.
			SetBackgroundImage(view, string.IsNullOrWhiteSpace(profile.CoverImage) ? profile.Picture : profile.CoverImage, string.IsNullOrWhiteSpace(profile.CoverImage));

			if (relationship != RelationshipType.Friends)
			{
				cmdInviteFriend.Click += InviteClick;
				cmdInviteFriend.SetCompoundDrawablesWithIntrinsicBounds(
					IconHelper.Drawable(Context, GoogleMaterial.Icon.GmdPersonAdd, 22, 0, 0), null, null, null);
			}
			else
			{
				var cmdProfileChat = view.FindViewById<ImageView>(Resource.Id.cmdProfileChat);
				var cmdProfileAudio = view.FindViewById<ImageView>(Resource.Id.cmdProfileAudioChat);
				var cmdProfileVideo = view.FindViewById<ImageView>(Resource.Id.cmdProfileVideoChat);

				SetButtonWeight(cmdProfileChat);
				SetButtonWeight(cmdProfileAudio);
				SetButtonWeight(cmdProfileVideo);

				cmdProfileChat.Click += ChatClick;
				cmdProfileAudio.Click += AudioClick;
				cmdProfileVideo.Click += VideoClick;

				cmdProfileChat.SetImageDrawable(IconHelper.Drawable(Context, GoogleMaterial.Icon.GmdChat, 20, 0, 0));
				cmdProfileAudio.SetImageDrawable(IconHelper.Drawable(Context, GoogleMaterial.Icon.GmdCall, 18, 0, 0));
				cmdProfileVideo.SetImageDrawable(IconHelper.Drawable(Context, GoogleMaterial.Icon.GmdVideocam, 18, 0, 0));

				var cmdEditName = view.FindViewById<ImageView>(Resource.Id.cmdEditName);
				cmdEditName.Visibility = showEdit ? ViewStates.Visible : ViewStates.Gone;
				if (showEdit)
				{
					cmdEditName.Click += EditNameClick;
					cmdEditName.SetImageDrawable(IconHelper.Drawable(Context, GoogleMaterial.Icon.GmdEdit, 18, 0, 0));
				}
			}
		}

		private void SetButtonWeight(ImageView Button)
		{
			var param = (LinearLayout.LayoutParams)Button.LayoutParameters!;
			// Each button gets weight .25 when edit is shown and .33 otherwise. For example, three
			// buttons at .33 take .99 of the row.
			param.Weight = showEdit ? .25f : .33f;
			Button.LayoutParameters = param;
		}

		private void InviteClick(object? sender, EventArgs e)
		{
			var invitesHelper = new InvitesHelper(Activity!);
			// The current relationship is passed along with the profile's id, name and picture,
			// and the dialog closes afterwards.
			invitesHelper.HandleInvites(relationship, new InviteProfile { Id = profile.Id, Name = profile.Name, Picture = profile.Picture }, true);

			Dismiss();
		}

		private void EditNameClick(object? sender, EventArgs e)
		{
			var messagesHelper = new MessagesHelper();
			// Runs when the user confirms a new name. It stores the name, updates the label and,
			// when hosted by MainActivity, refreshes its lists.
			messagesHelper.OnNewText += new MessagesHelper.MessageTextEvent(async (Text) =>
				{
					// The save gives no result, so the custom name is applied locally once it
					// has run.
					await FriendsDb.SetFriendName(Globals.User.Id, profile.Id, Text);
					profile.CustomName = Text;

					lblProfileName.Text = profile.Name;

					if (Activity is MainActivity)
						(Activity as MainActivity)!.UpdateAllLists();
				});

			// Opens the name editor prefilled with the current display name.
			messagesHelper.ShowEditName(profile.Name);
		}

		private void StartCall(bool Video) 
		{ 
			var commonFunctions = new CommonFunctions(Context!);
			commonFunctions.StartCall(Globals.User.Id, profile.Id, Video);
		}

		private void ChatClick(object? sender, EventArgs e)
		{
			// The dialog closes first, then the chat is opened for the signed-in user and this
			// profile.
			Dismiss();

			var commonFunctions = new CommonFunctions(Context!);
			commonFunctions.StartChat(Globals.User.Id, profile.Id, null);
		}

		private void AudioClick(object? sender, EventArgs e)
		{
			Dismiss();

			StartCall(false);
		}

		private void VideoClick(object? sender, EventArgs e)
		{
			Dismiss();

			StartCall(true);
		}
	}
}
