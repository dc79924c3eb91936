using Android.App;
using Android.Content;
using Android.Content.PM;
using Android.OS;
using Android.Runtime;
using Android.Views;
using Android.Widget;
using AndroidX.Activity;
using AndroidX.AppCompat.View;
using AndroidX.Lifecycle;
using AndroidX.ViewPager.Widget;
using Torrobex.Common;
using Torrobex.Communication;
using Torrobex.Data;
using Torrobex.Resources.Strings;
using Torrobex.Shared;
using Torrobex.UI;
using Com.Lilarcor.Cheeseknife;
using Com.Elretia.Typeface;
using Google.Android.Material.AppBar;
using Google.Android.Material.FloatingActionButton;
using Google.Android.Material.Tabs;
using System;
using Xamarin.Essentials;
using Activity = Android.App.Activity;
using ActionMode = AndroidX.AppCompat.View.ActionMode;
using IMenu = Android.Views.IMenu;
using IMenuItem = Android.Views.IMenuItem;

namespace Torrobex.UI;

/// <summary>
/// Home screen with a timeline tab and a nearby tab; it reports Result.Ok to its caller only after
/// a profile change made from here.
/// </summary>
[Activity(Label = "@string/my_name", ScreenOrientation = ScreenOrientation.Portrait)]
internal class HomeActivity : ProfActivity, ILocationListner, IMultiSelectAdapter
{
    private NearbyFragment nearby;
    private bool isRefreshed;
    private TimelineFragment timeline;
    private CollapsingWithTabs collaps;
    private bool locationStarted;
    private TimelineHelper timelineHelper;

    [InjectView(Resource.Id.appBar)] private readonly AppBarLayout appBar;
    [InjectView(Resource.Id.content)] private readonly LinearLayout content;
    [InjectView(Resource.Id.tabLayout)] private readonly TabLayout tabLayout;
    [InjectView(Resource.Id.viewPager)] private readonly ViewPager viewPager;
    [InjectView(Resource.Id.btnFollowers)] private readonly TextView lblFollowers;
    [InjectView(Resource.Id.btnFollowing)] private readonly TextView lblFollowing;
    [InjectView(Resource.Id.btnFab)] private readonly FloatingActionButton btnFab;

    /// <summary>
    /// Back-button path: reports the result before finishing and stops the nearby radar so it does
    /// not keep running after the screen closes.
    /// </summary>
    private void SetResult()
    {
        SetProfileResult();
        nearby?.StopRadar();
    }

    private void FabClick(object sender, EventArgs e)
    {
        var common = new CommonFunctions(this);
        common.StartPostActivity(this, string.Empty);
    }

    /// <summary>
    /// Sets Result.Ok only when profile data changed here; otherwise no result is set.
    /// </summary>
    private void SetProfileResult()
    {
        if (isRefreshed)
        {
            var res = new Intent();
            SetResult(Result.Ok, res);
            return;
        }
    }

    private void SetupViewPager()
    {
        // On a fresh start the fragments are created here, but after recreation the fragment
        // manager has already restored them, so the existing instances are found by name instead
        // of making duplicates.
        if (SupportFragmentManager.Fragments is null || SupportFragmentManager.Fragments.Count == 0)
        {
            nearby = new NearbyFragment("NEARBY");
            timeline = new TimelineFragment("TIMELINE", string.Empty);
        }
        else
        {
            foreach (var fragment in SupportFragmentManager.Fragments)
            {
                if (fragment is not null)
                {
                    var mainFragment = fragment as BaseFragment;
                    // Fragments that are not BaseFragment give a null name and match no case, so
                    // they are skipped.
                    switch (mainFragment?.Name)
                    {
                        case "NEARBY":
                            nearby = (NearbyFragment)mainFragment;
                            break;
                        case "TIMELINE":
                            timeline = (TimelineFragment)mainFragment;
                            break;
                    }
                }
            }
        }

        // If the restored fragments lack one of the two names, that field stays null here, which
        // is why later calls on nearby and timeline use ?. .
        var adapter = new HomeAdapter(SupportFragmentManager, timeline, nearby);
        // A limit of 3 covers both pages, so neither fragment is destroyed while the user switches
        // tabs.
        viewPager.OffscreenPageLimit = 3;
        viewPager.Adapter = adapter;
        viewPager.PageScrolled += PageScrolled;
        viewPager.PageSelected += PageSelected;
        ConfigureTabs(viewPager, tabLayout);
    }

    /// <summary>
    /// Runs without being awaited from OnCreate; the follower labels fill in whenever the lookup
    /// completes.
    /// </summary>
    private async void SetFollowers()
    {
        var result = await FriendsDb.GetFollowInformation(Shared.Globals.User.Id);
        lblFollowers.Text = $"{ProfilesResources.Followers}: {result.Followers}";
        lblFollowing.Text = $"{ProfilesResources.Following}: {result.Following}";
    }

    protected override void OnCreate(Bundle savedInstanceState)
    {
        var imageHelper = new ImageFileUIHelper(this);
        // The extra arguments are passed as 6 dp converted to pixels and the color "E0E0E0".
        base.OnCreate(savedInstanceState, imageHelper.DPToPixel(6), "E0E0E0");
        // Back presses go through BackPressed so they take the same result and radar-stop path as
        // SetResult.
        OnBackPressedDispatcher.AddCallback(this, new BackPressed(this));
        SetContentView(Resource.Layout.home_act, false);
        // Injection must come after SetContentView, because the views it binds only exist once the
        // layout is inflated.
        Cheeseknife.Inject(this);
        SetToolBar(true, false, false);
        SetFollowers();
        btnFab.Click += FabClick;
        btnFab.SetImageDrawable(IconHelper.Drawable(this, GoogleMaterial.Icon.GmdEdit, 20, Android.Resource.Color.White, 0));
        // Uses viewPager right after injection, so this must stay below Cheeseknife.Inject.
        timelineHelper = new TimelineHelper(this, viewPager);
        ConfigureTouch();
    }

    protected override void OnPostCreate(Bundle savedInstanceState)
    {
        // Registers this activity for location callbacks; OnDestroy clears it again so the
        // finished activity is not kept referenced.
        LocationHelper.Home = this;
        collaps = new CollapsingWithTabs();
        collaps.PrepareActivity(this, appBar, viewPager, tabLayout, content,
            Shared.Globals.User.Picture, Shared.Globals.User.CoverImage);
        base.OnPostCreate(savedInstanceState);
        // The pager is set up after base.OnPostCreate, which is when restored fragments are
        // available to SetupViewPager.
        SetupViewPager();
    }

    private void PageSelected(object sender, ViewPager.PageSelectedEventArgs e)
    {
        // The write-post button appears only on page 0, the timeline.
        btnFab.Visibility = e.Position == 0 ? ViewStates.Visible : ViewStates.Gone;
    }

    private void PageScrolled(object sender, ViewPager.PageScrolledEventArgs e)
    {
        // Location starts the first time page 1, the nearby tab, is scrolled to, and only once per
        // activity instance, because of locationStarted.
        if (e.Position != 1 || locationStarted) return;
        locationStarted = true;

        if (PermissionsRequests.HasLocationPermission(this))
        {
            nearby?.GetLocations(false);
        }
        else
        {
            // The answer arrives in OnRequestPermissionsResult, which only acts on request code 5.
            PermissionsRequests.RequestLocationPermission(this, GlobalResources.PermissionLocationCalc);
        }
    }

    protected override void OnDestroy()
    {
        LocationHelper.Home = null;
        base.OnDestroy();
    }

    public override bool OnCreateOptionsMenu(IMenu menu)
    {
        IconHelper.PrepareHomeMenu(this, menu);
        return base.OnCreateOptionsMenu(menu);
    }

    public override bool OnOptionsItemSelected(IMenuItem item)
    {
        var logic = new CommonFunctions(this);

        switch (item.ItemId)
        {
            // This is the numeric value of Android.Resource.Id.Home, the toolbar's up button.
            case 16908332:
                SetProfileResult();
                Finish();
                return true;
            case Resource.Id.nav_profile:
                logic.StartProfileActivity();
                return true;
            case Resource.Id.nav_settings:
                logic.StartSettings(this, "ProfileSettingsFragment");
                return true;
            default:
                return base.OnOptionsItemSelected(item);
        }
    }

    protected override void OnActivityResult(int requestCode, Result resultCode, Intent data)
    {
        base.OnActivityResult(requestCode, resultCode, data);
        // Results that are cancelled or failed are ignored, so data is only read when the result
        // is Ok.
        if (resultCode != Result.Ok) return;
        var action = (ActivityResults)requestCode;
        switch (action)
        {
            case ActivityResults.Settings:
            {
                var changed = data.GetBooleanExtra(ActivityConsts.PROFILECHANGED, false);
                if (changed)
                {
                    // Marks the profile as changed so the caller gets Result.Ok when this screen
                    // closes.
                    isRefreshed = true;
                    collaps.SetBackground(Globals.User.Picture, Globals.User.CoverImage);
                    SetProfileData();
                }

                break;
            }
            case ActivityResults.Post:
                timeline?.RefreshList();
                break;
        }
    }

    public override void OnRequestPermissionsResult(
        int requestCode, string[] permissions, [GeneratedEnum] Permission[] grantResults)
    {
        base.OnRequestPermissionsResult(requestCode, permissions, grantResults);
        // Permission is treated as granted only if the first entry is granted; an empty array
        // means the request was cancelled.
        if (grantResults.Length == 0 || grantResults[0] != Permission.Granted) return;
        if (requestCode != 5) return;
        nearby?.GetLocations(false);
    }

    public void OnLocation(PeerUsers users, GeoLocation location, bool allowed, bool desktop)
    {
        nearby?.SetLocation(users.FriendId, location, allowed);
    }

    class BackPressed : OnBackPressedCallback
    {
        private readonly HomeActivity activity;

        public BackPressed(HomeActivity activity) : base(true)
        {
            this.activity = activity;
        }

        public override void HandleOnBackPressed()
        {
            activity.SetResult();
            activity.Finish();
        }
    }

    public AndroidX.AppCompat.App.AppCompatActivity ActionActivity => this;

    public void OnClick(View v, int position) { }

    public override void OnDestroyActionMode(ActionMode mode)
    {
        ActionMode = null;
        // Clearing the selection is posted to the main thread after action mode ends, instead of
        // running inline while it is being torn down.
        MainThread.BeginInvokeOnMainThread(() =>
        {
            timeline?.Adapter.ClearSelection(true);
        });
        Themes.SetStatusNavBarColor(this, true);
    }

    public override bool OnActionItemClicked(ActionMode mode, IMenuItem item) =>
        timelineHelper.OnActionItemClicked(mode, item);

    public override void OnLongPress(MotionEvent e) => timelineHelper.OnLongPress(e);

    public override bool OnSingleTapUp(MotionEvent e) => timelineHelper.OnSingleTapUp(e);
}
