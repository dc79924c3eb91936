/*
 * Builds media tabs from up to four MediaListFragment instances, adding only those that are not
 * null. Because absent fragments are skipped, a tab's index depends on which fragments are
 * supplied: with no audio fragment, the file tab moves to index 2.
 */
using Android.Graphics.Drawables;
using AndroidX.Fragment.App;
using Torrobex.Common;
using Torrobex.Resources.Strings;

namespace Torrobex.UI
{
    internal class MediaAdapter : FragmentAdapterBase
    {
        internal MediaAdapter(FragmentManager FragmentManager, MediaListFragment FileFragment, MediaListFragment AudioFragment, MediaListFragment VideoFragment, MediaListFragment PictureFragment) : base(FragmentManager)
        {
            // The order of these checks (picture, video, audio, file) sets the tab order, not the
            // order of the constructor parameters.
            if (PictureFragment != null)
                fragments.Add(new FragmentAdapterElement() { Fragment = PictureFragment, Title = GlobalResources.PictureTab });

            if (VideoFragment != null)
                fragments.Add(new FragmentAdapterElement() { Fragment = VideoFragment, Title = GlobalResources.VideoTab });

            if (AudioFragment != null)
                fragments.Add(new FragmentAdapterElement() { Fragment = AudioFragment, Title = GlobalResources.AudioTab });

            if (FileFragment != null)
                fragments.Add(new FragmentAdapterElement() { Fragment = FileFragment, Title = GlobalResources.FileTab });
        }
    }
}
