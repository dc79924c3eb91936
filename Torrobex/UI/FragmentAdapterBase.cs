using System.Collections.Generic;
using AndroidX.Fragment.App;
using Java.Lang;

namespace Torrobex.UI
{
    /// <summary>
    /// One tab of a pager: its fragment and title.
    /// </summary>
    internal class FragmentAdapterElement
    {
        internal Fragment Fragment { get; set; }
        internal string Title { get; set; }
    }

    /// <summary>
    /// Pager adapter over the tabs that a subclass adds to fragments, in order.
    /// </summary>
    internal abstract class FragmentAdapterBase : FragmentPagerAdapter
    {
        protected readonly List<FragmentAdapterElement> fragments = new();

        protected FragmentAdapterBase(FragmentManager fm) : base(fm)
        {
        }

        public override Fragment GetItem(int position) => fragments[position].Fragment;

        public override int Count => fragments.Count;

        public override ICharSequence GetPageTitleFormatted(int position) => new String(fragments[position].Title);
    }
}
