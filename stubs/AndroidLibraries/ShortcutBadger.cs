// Stand-in for ShortcutBadger (Leolin.Shortcutbadger), the launcher badge library: the count is held here.
using Android.Content;

namespace Leolin.Shortcutbadger
{
    public static class ShortcutBadger
    {
        public static int Count { get; private set; }
        public static bool IsBadgeCounterSupported(Context context) => true;
        public static bool ApplyCount(Context context, int badgeCount) { Count = badgeCount; return true; }
        public static bool RemoveCount(Context context) { Count = 0; return true; }
    }
}
