/*
 * Shows the gallery media of one folder, passed in by the caller under SELECTEDMEDIAFOLDER, and
 * returns the user's selection as JSON. OnCreate sets the base activity's flags and reads the
 * folder path. GetMediaLists later uses that path to load media grouped into this week, this month
 * and last month. The select menu item starts an action mode; its done item collects the selected
 * items from the fragments and ends the activity with them as the result.
 */
using System.Collections.Generic;

using Android.App;
using Android.Content;
using Android.Content.PM;
using Android.OS;
using Android.Views;

using ActionMode = AndroidX.AppCompat.View.ActionMode;

using Torrobex.Json;
using Torrobex.Resources.Strings;
using Torrobex.Shared;

using System.Threading.Tasks;


namespace Torrobex.UI
{
    [Activity(Label = "@string/my_name", ScreenOrientation = ScreenOrientation.Portrait)]
    internal class MediaSelectActivity : MediaBaseActivity, IMediaHandle
    {
        private string folderPath;


        /// <summary>
        /// Uses folderPath, which is read from the intent in OnCreate.
        /// </summary>
        protected override Task<MediaLists> GetMediaLists()
        {
            MediaHelper helper = new();
            return helper.GetSortedGalleryMedias(
                folderPath, GlobalResources.ThisWeek, GlobalResources.ThisMonth, GlobalResources.LastMonth);
        }


        protected override void OnCreate(Bundle savedInstanceState)
        {
            base.OnCreate(savedInstanceState);

            actionMenuId = Resource.Menu.menu_view_select;
            // Turns off the file, audio and gallery options of the base activity, leaving media
            // selection only.
            canShowFile = false;
            canShowAudio = false;
            canOpenGallery = false;
            folderPath = Intent.GetStringExtra(ActivityConsts.SELECTEDMEDIAFOLDER);
        }

        protected override void OnStart()
        {
            // Set before calling base.OnStart, so the flag is already true while the base start
            // logic runs.
            needDiskAccess = true;
            base.OnStart();
        }

        public void HandleSelectedMedias(List<GalleryItem> Selected)
        {
            Intent MsgIntent = new();

            MsgIntent.PutExtra(ActivityConsts.SELECTEDMEDIAS,
                JsonHelper.ConvertToJson(Selected, false));

            // The caller receives Result.Ok together with the JSON list under SELECTEDMEDIAS.
            SetResult(Result.Ok, MsgIntent);

            Finish();
        }


        public override bool OnCreateOptionsMenu(IMenu menu)
        {
            IconHelper.PrepareMediaSelectMenu(this, menu);

            return base.OnCreateOptionsMenu(menu);
        }

        public override bool OnActionItemClicked(ActionMode mode, IMenuItem item)
        {
            if (item.ItemId == Resource.Id.mDone)
            {
                List<GalleryItem> Selected = GetSelectedMediasFromFragments();
                HandleSelectedMedias(Selected);

                return true;
            }

            // Action items other than done are left unhandled.
            return false;
        }

        public override bool OnOptionsItemSelected(IMenuItem item)
        {
            if (item.ItemId == Resource.Id.mSelect)
            {
                // A second tap while an action mode is already active starts nothing new but is
                // still reported as handled.
                if (ActionMode is null)
                {
                    ActionMode = StartSupportActionMode(this);
                    ActionMode.Title = GlobalResources.TapToSelect;
                }

                return true;
            }
            else
            {
                return base.OnOptionsItemSelected(item);
            }
        }
    }
}
