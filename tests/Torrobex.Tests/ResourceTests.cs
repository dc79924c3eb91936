using System.Reflection;
using AndroidX.ViewPager.Widget;
using Google.Android.Material.Tabs;
using Torrobex.UI;
using Android.OS;
using Xunit;

namespace Torrobex.Tests
{
    /// <summary>
    /// The screens build their views from the layouts under Resources/layout.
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
    }
}
