// Stand-in for ShortcutBadger (Leolin.Shortcutbadger), the launcher badge library: the launcher shows no badge here.
using Android.Content;

namespace Leolin.Shortcutbadger
{
    public static class ShortcutBadger
    {
        public static bool IsBadgeCounterSupported(Context context) => true;
        public static bool ApplyCount(Context context, int badgeCount) => true;
        public static bool RemoveCount(Context context) => true;
    }
}
