/*
 * Base activity for screens that show the signed-in user's name, picture and online status, drawn
 * once creation is finished. Subclasses call the OnCreate overload with a circle border width and
 * color; these are stored and then used when the profile picture is set in OnPostCreate.
 */
using Android.Views;
using Android.Widget;
using Torrobex.Shared;
using Torrobex.Common;
using Torrobex.Resources.Strings;
using Android.App;
using Torrobex.Auth;

namespace Torrobex.UI
{
    internal class ProfActivity : MultiSelectActivity
    {
        int circleBorder;
        string circleBorderColor;
        /// <summary>
        /// Each view is looked up by id and filled only if the current layout contains it, so
        /// layouts may leave any of them out.
        /// </summary>
        protected void SetProfileData()
        {
            TextView textViewName = FindViewById<TextView>(Resource.Id.prof_profName);
            if (textViewName != null)
            {
                textViewName.Text = AuthUIHandler.GetProfileName();
                // Selecting the TextView lets a marquee ellipsize scroll a long name.
                textViewName.Selected = true;
            }

            ImageView userProfile = FindViewById<ImageView>(Resource.Id.prof_picture);
            if (userProfile != null)
            {
                ImageFileUIHelper uiHelper = new ImageFileUIHelper(this);
                uiHelper.SetProfileImageAsync(userProfile, Globals.User.Picture, UserImageType.User, circleBorder, circleBorderColor);
            }

            TextView textViewStatus = FindViewById<TextView>(Resource.Id.prof_status);
            if (textViewStatus != null)
                textViewStatus.Text = Globals.User.Online ? GlobalResources.Online : GlobalResources.Offline;
        }

        /// <summary>
        /// The border values must be stored before base.OnCreate, since they are read later in
        /// OnPostCreate by SetProfileData.
        /// </summary>
        protected virtual void OnCreate(Android.OS.Bundle savedInstanceState, int circleBorder, string circleBorderColor)
        {
            this.circleBorder = circleBorder;
            this.circleBorderColor = circleBorderColor;
            base.OnCreate(savedInstanceState);
        }

        protected override void OnPostCreate(Android.OS.Bundle savedInstanceState)
        {
            base.OnPostCreate(savedInstanceState);
            // The Title actions (overflow menu) already drawn here
            SetProfileData();
        }

        public override bool OnOptionsItemSelected(IMenuItem item)
        {
            switch (item.ItemId)
            {
                // The action bar's Up arrow closes this activity instead of opening a new one.
                case global::Android.Resource.Id.Home:
                    // app icon in action bar clicked; go home
                    Finish();
                    return true;
            }

            return base.OnOptionsItemSelected(item);
        }
    }
}
