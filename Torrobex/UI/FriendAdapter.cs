/*
 * Builds a three-page adapter for a friend's profile. The timeline, location and about fragments
 * are added in that order to the base class's fragments list, each with its tab title from
 * ProfilesResources, so page 0 is the timeline and page 2 is about.
 */
using Android.Graphics.Drawables;
using AndroidX.Fragment.App;
using Torrobex.Common;
using Torrobex.Resources.Strings;

namespace Torrobex.UI
{
    internal class FriendAdapter : FragmentAdapterBase
    {
        internal FriendAdapter(FragmentManager FragmentManager, TimelineFragment Timeline, LocationFragment Location, AboutFragment About) : base(FragmentManager)
        {
            fragments.Add(new FragmentAdapterElement() { Fragment = Timeline, Title = ProfilesResources.TimelineTab });
            fragments.Add(new FragmentAdapterElement() { Fragment = Location, Title = ProfilesResources.Location });
            fragments.Add(new FragmentAdapterElement() { Fragment = About, Title = ProfilesResources.AboutTab });
        }
    }
}
