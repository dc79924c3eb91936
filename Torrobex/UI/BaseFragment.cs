/*
 * Keeps a fragment's Name across recreation: the value given to the constructor is written to the
 * saved state and read back in OnCreate. This matters because the platform can rebuild the
 * fragment through the parameterless constructor, which sets no Name.
 */
using AndroidX.Fragment.App;

namespace Torrobex.UI
{
        internal class BaseFragment : Fragment
        {
                private readonly string NAME = "NAME";

                internal BaseFragment()
                {
                }

                internal BaseFragment(string name)
                {
                        Name = name;
                }

                internal string Name { get; private set; }

                public override void OnCreate(Android.OS.Bundle savedInstanceState)
                {
                        base.OnCreate(savedInstanceState);

                        if (savedInstanceState != null)
                        {
                                // Only a restored fragment takes its name from the bundle; on
                                // first creation the constructor value is kept.
                                Name = savedInstanceState.GetString(NAME);
                        }
                }

                public override void OnSaveInstanceState(Android.OS.Bundle outState)
                {
                        base.OnSaveInstanceState(outState);

                        outState.PutString(NAME, Name);
                }
        }
}
