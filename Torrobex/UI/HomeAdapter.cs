/*
 * Supplies the home screen's two pages: the timeline first, then nearby. Each fragment goes into
 * the base class's fragments list with its ProfilesResources tab title, so index 0 is the
 * timeline.
 */
using Android.Graphics.Drawables;
using AndroidX.Fragment.App;
using Torrobex.Common;
using Torrobex.Resources.Strings;

namespace Torrobex.UI
{
    internal class HomeAdapter : FragmentAdapterBase
    {
        internal HomeAdapter(FragmentManager FragmentManager, TimelineFragment Timeline, NearbyFragment Nearby) : base(FragmentManager)
        {
            fragments.Add(new FragmentAdapterElement() { Fragment = Timeline, Title = ProfilesResources.TimelineTab });
            fragments.Add(new FragmentAdapterElement() { Fragment = Nearby, Title = ProfilesResources.NearbyTab });
        }
    }
}
