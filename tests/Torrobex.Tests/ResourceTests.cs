using System.Linq;
using System.Reflection;
using AndroidX.ViewPager.Widget;
using Google.Android.Material.Tabs;
using Torrobex.UI;
using Android.OS;
using Android.Views;
using Android.Widget;
using Torrobex.Auth;
using Torrobex.Communication;
using Torrobex.Data;
using Torrobex.Resources.Strings;
using Torrobex.Shared;
using Xunit;

namespace Torrobex.Tests
{
    /// <summary>
    /// The screens build their views from the layouts under Resources/layout, their preferences from Resources/xml.
    /// </summary>
    public class ResourceTests
    {
        [Fact]
        public void MainScreenWiresItsTabsAndRowsFromItsLayouts()
        {
            // The main screen as AuthActivity opens it: onCreate (Main.xml), then onPostCreate sets up the tabs.
            var main = new MainActivity();
            const BindingFlags any = BindingFlags.NonPublic | BindingFlags.Instance;
            typeof(MainActivity).GetMethod("OnCreate", any, new[] { typeof(Bundle) }).Invoke(main, new object[] { null });
            typeof(MainActivity).GetMethod("OnPostCreate", any, new[] { typeof(Bundle) }).Invoke(main, new object[] { null });

            var pager = main.FindViewById<ViewPager>(Resource.Id.viewPager);
            Assert.IsType<MainAdapter>(pager.Adapter);
            Assert.Same(pager, main.FindViewById<TabLayout>(Resource.Id.tabLayout).ViewPager);

            // A chats row (scheme_chat.xml) gives its holder the views it binds.
            var row = (ChatsViewHolder)new ChatsAdapter(main).OnCreateViewHolder(pager, 0);
            Assert.Equal(Resource.Id.listItemLayout, row.ListItemLayout.Id);
            Assert.NotNull(row.LastMessage);
        }

        [Fact]
        public async System.Threading.Tasks.Task MainScreenWithNoPostsShowsItsEmptyNote()
        {
            // A new account with no posts, started as AuthActivity starts the main screen for it.
            UserInfo user = new AuthHandlerFunctions().GetUserInfo("Eve", "eve@example.org", "eve@example.org", AuthProviders.Mail);
            Assert.True(await AccountsDb.InsertOrUpdateAccount(user, "device", true, false));
            var main = new MainActivity { Intent = new Android.Content.Intent().PutExtra(ActivityConsts.USERID, user.Id) };
            const BindingFlags any = BindingFlags.NonPublic | BindingFlags.Instance;
            typeof(MainActivity).GetMethod("OnCreate", any, new[] { typeof(Bundle) }).Invoke(main, new object[] { null });
            typeof(MainActivity).GetMethod("OnPostCreate", any, new[] { typeof(Bundle) }).Invoke(main, new object[] { null });

            // The posts tab (nested_fragment.xml) through its lifecycle; its list is filled from the database.
            var home = Assert.IsType<HomeFragment>(((MainAdapter)main.FindViewById<ViewPager>(Resource.Id.viewPager).Adapter).GetItem(0));
            home.Activity ??= main;
            home.OnCreate(null);
            var view = home.OnCreateView(LayoutInflater.From(main), null, null);
            home.OnViewStateRestored(null);

            var note = view.FindViewById<TextView>(Resource.Id.txtNoMedia);
            for (var i = 0; i < 100 && note.Text != GlobalResources.EmptyPosts; i++) await System.Threading.Tasks.Task.Delay(50);
            Assert.Equal(GlobalResources.EmptyPosts, note.Text);
            Assert.Equal(ViewStates.Visible, view.FindViewById(Resource.Id.empty).Visibility);
            Assert.Equal(ViewStates.Visible, view.FindViewById(Resource.Id.layoutNoMedia).Visibility);
        }

        [Fact]
        public void SettingsScreenOpensASectionFromItsHeaders()
        {
            // The settings screen (settings_activity.xml) shows the headers (xml/headers_*.xml); each header opens its own
            // section (a name the screen does not know falls back to the headers).
            var settings = new SettingsActivity();
            typeof(SettingsActivity).GetMethod("OnCreate", BindingFlags.NonPublic | BindingFlags.Instance, new[] { typeof(Bundle) }).Invoke(settings, new object[] { null });
            var headers = Assert.IsType<HeadersFragment>(Assert.Single(settings.SupportFragmentManager.Fragments));
            headers.OnCreatePreferences(null, null);

            var opened = new System.Collections.Generic.HashSet<System.Type>();
            for (var i = 0; i < headers.PreferenceScreen.PreferenceCount; i++)
            {
                Assert.True(settings.OnPreferenceStartFragment(headers, headers.PreferenceScreen.GetPreference(i)));
                // The section replaces the page shown before it.
                opened.Add(Assert.Single(settings.SupportFragmentManager.Fragments).GetType());
            }
            Assert.Equal(7, opened.Count); // seven sections, none of them the headers
            Assert.DoesNotContain(typeof(HeadersFragment), opened);
        }
    }
}
