/*
 * Lets the user pick a media folder and returns its path to the calling activity. After creation
 * it checks storage read permission. If the permission is granted it loads the folder list;
 * otherwise it requests the permission, then loads the list or closes depending on the answer. The
 * list is fetched asynchronously, and the UI is built on the main thread. With no folders it shows
 * an empty-state panel; otherwise it shows a grid whose item clicks end the activity with the
 * chosen path as the result.
 */
using System.Collections.Generic;

using Android.App;
using Android.Content;
using Android.Content.PM;
using Android.OS;
using Android.Runtime;
using Android.Views;
using Android.Widget;

using AndroidX.RecyclerView.Widget;

using Torrobex.Common;
using Torrobex.Resources.Strings;
using Torrobex.Shared;

using Xamarin.Essentials;

using static Torrobex.Common.PermissionResults;


namespace Torrobex.UI
{
    [Activity(Label = "@string/my_name", ScreenOrientation = ScreenOrientation.Portrait)]
    internal class MediaFolderActivity : CommActivity
    {
        private FolderAdapter folderAdapter;


        private async void RefreshList()
        {
            MediaHelper helper = new();
            List<MediaFolder> Folders = await helper.GetFolderList(GlobalResources.AllVideos, GlobalResources.AllImages);

            // Views are changed only through this main-thread callback, after the folder list has
            // been awaited.
            MainThread.BeginInvokeOnMainThread(() =>
            {
                if (Folders.Count == 0)
                {
                    // These empty-state views come from the layout passed to the base OnCreate.
                    LinearLayout Container = FindViewById<LinearLayout>(Resource.Id.idNoResults);
                    TextView NoResultView = FindViewById<TextView>(Resource.Id.noResultView);
                    ImageView image = FindViewById<ImageView>(Resource.Id.imagev);

                    Container.Visibility = ViewStates.Visible;
                    NoResultView.Text = string.Format(GlobalResources.MediasNotFound, GlobalResources.Medias);
                    image.SetImageDrawable(IconHelper.Drawable(
                        this, Com.Elretia.Typeface.GoogleMaterial.Icon.GmdLocalLibrary, 0));
                }
                else
                {
                    // Uses three columns in landscape and two otherwise. The same count goes to
                    // both the adapter and the grid layout manager, so item sizing matches the
                    // grid.
                    int Columns = Resources.Configuration.Orientation == Android.Content.Res.Orientation.Landscape ? 3 : 2;

                    folderAdapter = new(this, Folders, Columns);
                    folderAdapter.ItemClick += AdapterItemClick;

                    List = FindViewById<RecyclerView>(Resource.Id.recView);
                    RecyclerView.LayoutManager MsgListLayout = new GridLayoutManager(this, Columns);

                    RecyclerHelper.ConfigureRecycler(List, MsgListLayout, folderAdapter, null);
                }
            });
        }

        private void AdapterItemClick(object sender, int e)
        {
            Intent MsgIntent = new();
            // The index e reported by the adapter selects the folder whose path is returned under
            // SELECTEDMEDIAFOLDER with Result.Ok.
            MsgIntent.PutExtra(ActivityConsts.SELECTEDMEDIAFOLDER, folderAdapter.Folder[e].Folderpath);
            SetResult(Result.Ok, MsgIntent);
            Finish();
        }


        protected override void OnCreate(Bundle savedInstanceState)
        {
            base.OnCreate(savedInstanceState, Resource.Layout.nolist_layout, 0, string.Empty);

            SetToolBar();
        }

        protected override void OnPostCreate(Bundle savedInstanceState)
        {
            base.OnPostCreate(savedInstanceState);

            // Loading waits until OnPostCreate, so the layout and toolbar set up in OnCreate
            // already exist.
            if (PermissionsRequests.HasPermission(this, Android.Manifest.Permission.ReadExternalStorage))
            {
                RefreshList();
            }
            else
            {
                PermissionsRequests.RequestPermission(
                    this, 
                    Android.Manifest.Permission.ReadExternalStorage, 
                    GlobalResources.PermissionDisk,
                    Disk);
            }
        }

        public override void OnRequestPermissionsResult(int requestCode, string[] permissions, [GeneratedEnum] Android.Content.PM.Permission[] grantResults)
        {
            base.OnRequestPermissionsResult(requestCode, permissions, grantResults);

            // Only answers to the Disk request that carry at least one result are handled; an
            // empty result array is ignored.
            if (requestCode == (int)Disk && grantResults.Length > 0)
            {
                if (grantResults[0] == Android.Content.PM.Permission.Granted)
                {
                    RefreshList();
                }
                else
                {
                    // A denial closes the activity without setting a result.
                    Finish();
                }
            }
        }
    }
}
