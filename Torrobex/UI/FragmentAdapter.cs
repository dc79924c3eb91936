using System.Collections.Generic;
using AndroidX.Fragment.App;
using Java.Lang;

namespace Torrobex.UI;

/// <summary>
/// Titles and fragments are kept in parallel lists; AddFragment is the only writer, so index i in
/// both always belongs to the same page. Add all pages before attaching the adapter, since Count is
/// read from the list.
/// </summary>
internal class FragmentAdapter : FragmentPagerAdapter
{
    private readonly List<string> fragmentTitles = new();
    private readonly List<Fragment> fragments = new();

    internal FragmentAdapter(FragmentManager fm) : base(fm)
    {
    }

    internal void AddFragment(Fragment fragment, string title)
    {
        fragments.Add(fragment);
        fragmentTitles.Add(title);
    }

    public override Fragment GetItem(int position)
    {
        return fragments[position];
    }

    public override int Count => fragments.Count;

    public override ICharSequence GetPageTitleFormatted(int position)
    {
        return new String(fragmentTitles[position]);
    }
}
