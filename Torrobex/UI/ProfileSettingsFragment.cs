/*
 * Edits the signed-in user's profile: display name, profile picture and cover image, stored under
 * the user's id. A click on either image row records the image type in current and the clicked row
 * in currentPreference, then asks ImageFileUIHelper to start picking an image.
 * SetProfileBackground, called later with the chosen image's Uri, reads both fields, so a click
 * must come first. Name and image changes are reported through SettingsActivity.ProfileChanged. A
 * change to the directory-visibility key is remembered, and signaling is stopped when the fragment
 * is destroyed.
 */
using Android.Content;
using Android.Net;
using Android.OS;
using Android.Views;
using AndroidX.Preference;
using Torrobex.Auth;
using Torrobex.Common;
using Torrobex.Data;
using Torrobex.Logs;
using Torrobex.Resources.Strings;
using Torrobex.Shared;
using System;

namespace Torrobex.UI
{
    internal class ProfileSettingsFragment : BasePreferenceFragment, ISharedPreferencesOnSharedPreferenceChangeListener
    {
        /// <summary>
        /// Set when SHOWINDIRECTORY changes and never cleared again. OnDestroy reads it.
        /// </summary>
        private bool searchChanged;

        /// <summary>
        /// Image type of the latest click. SetProfileBackground uses it to choose the target size
        /// and where the image is stored.
        /// </summary>
        private ProfileImageType current;
        private ImageFileUIHelper helper;

        /// <summary>
        /// Row that receives the picked image. It is reset to null after every SetProfileBackground
        /// call.
        /// </summary>
        private ImagePreference currentPreference;

        private void CoverImagePreferenceClick(object sender, Preference.PreferenceClickEventArgs e)
        {
            current = ProfileImageType.Cover;
            currentPreference = sender as ImagePreference;
            // The helper is called with false here and true in the profile handler; that flag is
            // the only difference between the two calls.
            helper.GetProfileOrCoverImage(false, Activity);
        }

        private void ProfileImagePreferenceClick(object sender, Preference.PreferenceClickEventArgs e)
        {
            current = ProfileImageType.Profile;
            currentPreference = sender as ImagePreference;
            helper.GetProfileOrCoverImage(true, Activity);
        }

        /// <summary>
        /// A null, empty or whitespace name is not saved, and the summary keeps its old text.
        /// Handled is set to true in both cases.
        /// </summary>
        private async void ProfileNamePreferenceChange(object sender, Preference.PreferenceChangeEventArgs e)
        {
            string NewName = Convert.ToString(e.NewValue);
            if (!string.IsNullOrWhiteSpace(NewName))
            {
                await AccountsDb.UpdateProfileName(Globals.User.Id, NewName);
                e.Preference.Summary = NewName;
                (Activity as SettingsActivity).ProfileChanged();
            }
            e.Handled = true;
        }

        /// <summary>
        /// Converts the picked image to base64 at a size that depends on current. The profile
        /// picture is a PROFILESIZE square; the cover is COVERWIDTH by COVERHEIGHT.
        /// </summary>
        internal async void SetProfileBackground(Android.Net.Uri ImageUri)
        {
            string ImageString = string.Empty;
            switch (current)
            {
                case ProfileImageType.Profile:
                    {
                        ImageString = await helper.GetBase64FromUri(ImageUri, ImageFileUIHelper.PROFILESIZE,
                            ImageFileUIHelper.PROFILESIZE, Context.ContentResolver);
                        if (!string.IsNullOrWhiteSpace(ImageString))
                        {
                            // ProfileChanged is reported only when UpdateProfileImage returns
                            // true.
                            bool NewProfile = await AccountsDb.UpdateProfileImage(Globals.User.Id, ImageString);
                            if(NewProfile)
                                (Activity as SettingsActivity).ProfileChanged();
                        }
                        break;
                    }
                case ProfileImageType.Cover:
                    {
                        ImageString = await helper.GetBase64FromUri(ImageUri, ImageFileUIHelper.COVERWIDTH,
                            ImageFileUIHelper.COVERHEIGHT, Context.ContentResolver);
                        if (!string.IsNullOrWhiteSpace(ImageString))
                        {
                            // The cover is not written through AccountsDb. The account is only
                            // marked as updated, and the base64 string is saved as this user's
                            // COVERIMAGE setting.
                            await AccountsDb.MarkAsUpdated(Globals.User.Id);
                            await SettingsDb.SetStringValueAsync(Globals.User.Id, string.Empty, SettingsDb.COVERIMAGE, ImageString);
                            (Activity as SettingsActivity).ProfileChanged();
                        }
                        break;
                    }
            }
            // If the result is empty, for example because the conversion failed, the row's image
            // stays unchanged.
            if (!string.IsNullOrWhiteSpace(ImageString))
            {
                currentPreference.SetImage(ImageString, current);
            }

            // Cleared so that a later result cannot be applied to the row from an earlier click.
            currentPreference = null;
        }

        public void OnSharedPreferenceChanged(ISharedPreferences sharedPreferences, string key)
        {
            // Only the directory-visibility key is tracked; every other key is ignored.
            if (key == SettingsDb.SHOWINDIRECTORY)
            {
                searchChanged = true;
            }
        }

        public override void OnCreatePreferences(Bundle savedInstanceState, string rootKey)
        {
            // Values are stored under the user's id, unlike the other settings screens, which use
            // the global id.
            HandleDataStore(Resource.Xml.profilesettings, Globals.User.Id, this);

            helper = new ImageFileUIHelper();
            EditTextPreference ProfileName = (EditTextPreference)FindPreference(SettingsDb.PROFILENAME);
            ProfileName.PreferenceChange += ProfileNamePreferenceChange;
            ImagePreference CoverImage = (ImagePreference)FindPreference(SettingsDb.COVERIMAGE);
            CoverImage.PreferenceClick += CoverImagePreferenceClick;
            ImagePreference ProfileImage = (ImagePreference)FindPreference(SettingsDb.PROFILEIMAGE);
            ProfileImage.PreferenceClick += ProfileImagePreferenceClick;

            // If no profile is found, the rows keep the defaults from the layout.
            UserInfo Me = AccountsDb.GetAccountProfile(Globals.User.Id);
            if (Me != null)
            {
                ProfileName.Summary = Me.Name;
                CoverImage.SetImage(Me.CoverImage, ProfileImageType.Cover);
                ProfileImage.SetImage(Me.Picture, ProfileImageType.Profile);
            }
        }

        public override void OnDestroy()
        {
            base.OnDestroy();

            // Signaling is stopped only if directory visibility changed while this screen was
            // open.
            if(searchChanged)
            {
                Globals.Client.StopSignaling(true, false);
            }
        }
    }
}
