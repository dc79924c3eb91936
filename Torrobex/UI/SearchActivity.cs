using System;
using Android.App;
using Android.Content;
using Android.Content.PM;
using Android.OS;
using Android.Runtime;
using Android.Views;
using AndroidX.AppCompat.Widget;
using AndroidX.RecyclerView.Widget;
using Torrobex.Communication;
using Torrobex.Resources.Strings;
using Torrobex.Shared;

namespace Torrobex.UI;

[Register("a.h")]
[Activity(Label = "@string/my_name"
    , ScreenOrientation = ScreenOrientation.Portrait, Exported = false, LaunchMode = LaunchMode.SingleTop)]
[IntentFilter(new[] { Intent.ActionSearch })]
[MetaData("android.app.searchable", Resource = "@xml/searchable")]
internal class SearchActivity : BaseActivity, SearchView.IOnQueryTextListener
{
    private SearchAdapter adapter;
    private RecyclerView lstUsers;

    // async void: exceptions from the search surface as unhandled errors. Results overwrite the
    // list wholesale; if several searches overlap, whichever finishes last wins.
    private async void SearchUser(string Query)
    {
        var result = await Globals.Client.SearchUser(Query);
        adapter.Profiles = result;
        adapter.NotifyDataSetChanged();
    }

    protected override void OnCreate(Bundle savedInstanceState)
    {
        // Theme must be set before base.OnCreate and SetContentView for it to apply to the
        // inflated layout.
        SetTheme(Themes.GetSearchTheme());
        Themes.SetStatusNavBarColor(this, false);
        Themes.SetTaskDescription(this, ThemeHelper.BackTheme == ThemeHelper.BackColors.Modern);
        base.OnCreate(savedInstanceState, false);
        SetContentView(Resource.Layout.search);
        Title = MenuResources.SearchFriend;
        if (ThemeHelper.BackTheme == ThemeHelper.BackColors.Modern)
            SetBackgroundResource(false);
        lstUsers = FindViewById<RecyclerView>(Resource.Id.lstUsers);
        RecyclerView.LayoutManager layoutManager = new LinearLayoutManager(this);
        adapter = new SearchAdapter(this);
        RecyclerHelper.ConfigureRecycler(lstUsers, layoutManager, adapter, null, false, false);
    }

    public override bool OnCreateOptionsMenu(IMenu menu)
    {
        IconHelper.PrepareSearchMenu(this, menu);
        var manager = (SearchManager)GetSystemService(SearchService);
        var searchItem = menu.FindItem(Resource.Id.action_search);
        // Expanded and de-iconified so the search field opens ready for typing.
        searchItem.ExpandActionView();
        var searchView = (SearchView)searchItem.ActionView;
        searchView.SetSearchableInfo(
            manager.GetSearchableInfo(ComponentName));
        searchView.SetOnQueryTextListener(this);
        searchView.Iconified = false;
        searchView.QueryHint = MenuResources.FriendSearch;
        // A query passed in the intent is submitted immediately, going through the same
        // minimum-length check.
        var query = Intent.GetStringExtra("query");
        searchView.SetQuery(query, true);
        return base.OnCreateOptionsMenu(menu);
    }

    public override bool OnOptionsItemSelected(IMenuItem item)
    {
        switch (item.ItemId)
        {
            case Android.Resource.Id.Home:
                Finish();
                break;
        }

        return base.OnOptionsItemSelected(item);
    }

    public bool OnQueryTextChange(string newText)
    {
        // Returning false leaves typing to the default behaviour; searches run only on submit.
        return false;
    }

    public bool OnQueryTextSubmit(string query)
    {
        // Fewer than three characters, or whitespace only, shows a hint toast instead of
        // searching; e.g. "ab" is rejected, "abc" searches.
        if (!string.IsNullOrWhiteSpace(query) && query.Length >= 3)
        {
            SearchUser(query);
            return true;
        }

        {
            MessagesHelper.ShowSearchMinimum();
            return false;
        }
    }
}
