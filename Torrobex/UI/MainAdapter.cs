/*
 * Registers the app's four main pages in a fixed order: home, friends, chats, drawer. Each page
 * goes into the base class's fragments list with a tab title from ProfilesResources, and page
 * indexes follow this insertion order.
 */
using Android.Graphics.Drawables;
using AndroidX.Fragment.App;
using Torrobex.Common;
using Torrobex.Resources.Strings;

namespace Torrobex.UI
{
    internal class MainAdapter : FragmentAdapterBase
    {
        internal MainAdapter(FragmentManager FragmentManager, HomeFragment Home, FriendsFragment Friends, ChatsFragment Chats, DrawerFragment Drawer) : base(FragmentManager)
        {
            // The home page is titled with the TimelineTab string.
            fragments.Add(new FragmentAdapterElement() { Fragment = Home, Title = ProfilesResources.TimelineTab });
            fragments.Add(new FragmentAdapterElement() { Fragment = Friends, Title = ProfilesResources.FriendsTab });
            fragments.Add(new FragmentAdapterElement() { Fragment = Chats, Title = ProfilesResources.ChatsTab });
            fragments.Add(new FragmentAdapterElement() { Fragment = Drawer, Title = ProfilesResources.MoreTab });
        }
    }
}
