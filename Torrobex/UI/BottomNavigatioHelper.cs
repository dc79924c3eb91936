/*
 * Builds and updates a four-item bottom tab bar. CreateBottomTabs adds the Timeline, Friends,
 * Chats and More items with themed icons and inflates a badge layout into each item view. The
 * badge methods later show or hide the badge TextView inside a tab, and SetColors tints the
 * selected tab with the theme's primary color and the other tabs with the icon color. The badge
 * and color methods reach item views through the BottomNavigationView's first child, so
 * CreateBottomTabs must run first for the badge text views to exist.
 */
using Google.Android.Material.BottomNavigation;
using Google.Android.Material.Navigation;
using Android.Views;
using Android.Text;
using Android.Text.Style;
using Android.Content;
using Android.Graphics;
using System.Timers;

namespace Torrobex.UI
{
    /// <summary>
    /// Keeps the activity and tab bar passed in, so every method works on the same
    /// BottomNavigationView.
    /// </summary>
    internal class BottomNavigatioHelper
    {
        private readonly BaseActivity activity;
        private readonly BottomNavigationView tabs;

        internal BottomNavigatioHelper(BaseActivity activity, BottomNavigationView tabs)
        {
            this.tabs = tabs;
            this.activity = activity;
        }

        internal void CreateBottomTabs()
        {
            // Each item uses group 0 with id and order equal to its position, so item i in Menu
            // lines up with child i of the menu view; the icon is black on the light back theme
            // and white otherwise.
            tabs.Menu.Add(0, 0, 0, Resources.Strings.ProfilesResources.TimelineTab).SetIcon(IconHelper.Drawable(activity, Com.Elretia.Typeface.Ionicons.Icon.IonCalendar
                    , sizeDp: 0, colorRes: (ThemeHelper.BackTheme == ThemeHelper.BackColors.Light ? Android.Resource.Color.Black
                    : Android.Resource.Color.White)));
            tabs.Menu.Add(0, 1, 1, Resources.Strings.ProfilesResources.FriendsTab).SetIcon(IconHelper.Drawable(activity, Com.Elretia.Typeface.Ionicons.Icon.IonPersonStalker
                , sizeDp: 0, colorRes: (ThemeHelper.BackTheme == ThemeHelper.BackColors.Light ? Android.Resource.Color.Black
                    : Android.Resource.Color.White)));
            tabs.Menu.Add(0, 2, 2, Resources.Strings.ProfilesResources.ChatsTab).SetIcon(IconHelper.Drawable(activity, Com.Elretia.Typeface.Ionicons.Icon.IonChatbubbles
                , sizeDp: 0, colorRes: (ThemeHelper.BackTheme == ThemeHelper.BackColors.Light ? Android.Resource.Color.Black
                    : Android.Resource.Color.White)));
            tabs.Menu.Add(0, 3, 3, Resources.Strings.ProfilesResources.MoreTab).SetIcon(IconHelper.Drawable(activity, Com.Elretia.Typeface.Ionicons.Icon.IonIosMore
                , sizeDp: 0, colorRes: (ThemeHelper.BackTheme == ThemeHelper.BackColors.Light ? Android.Resource.Color.Black
                    : Android.Resource.Color.White)));
            // The menu view holding one BottomNavigationItemView per item is the tab bar's first
            // child; if that child is anything else, no badge layout is inflated and later badge
            // calls find no text view.
            if (tabs.GetChildAt(0) is BottomNavigationMenuView bottomNavigationMenuView)
            {
                for (var i = 0; i < tabs.Menu.Size(); i++)
                {
                    var iconView = bottomNavigationMenuView.GetChildAt(i) as BottomNavigationItemView;
                    if (iconView != null)
                        LayoutInflater.From(activity).Inflate(Resource.Layout.BottomNavigateItem, iconView, true);

                }
            }
        }

        internal void SetBadgeOnTab(int position, int count)
        {
            // A count of 0 becomes an empty string, which hides the badge; a count of 5 shows "5".
            SetBadgeTextOnTab(position, count == 0 ? string.Empty : count.ToString());
        }

        internal void SetBadgeTextOnTab(int position, string text)
        {
            // Positions at or past the menu size are ignored without error.
            if (tabs != null && tabs.Menu.Size() > position)
            {
                if (tabs.GetChildAt(0) is BottomNavigationMenuView bottomNavigationMenuView)
                {
                    if (bottomNavigationMenuView.GetChildAt(position) is BottomNavigationItemView bottomNavigationItemView)
                    {
                        var textview = bottomNavigationItemView.FindViewById<Android.Widget.TextView>(Resource.Id.BadgeText);
                        if (textview != null)
                        {
                            textview.Text = text;
                            // Null, empty or whitespace text sets Gone, so the badge also takes no
                            // space.
                            textview.Visibility = string.IsNullOrWhiteSpace(text) ? ViewStates.Gone : ViewStates.Visible;
                        }
                    }
                }
            }
        }

        internal void SetColors(int position)
        {
            // Both colors are passed to ContextCompat.GetColor below, so they are color resource
            // ids rather than color values.
            var iconColor = IconHelper.GetColor();
            var selectedColor = activity.Themes.GetThemeColor().PrimaryColor;
            for (var i = 0; i < tabs.Menu.Size(); i++)
            {
                var title = string.Empty;
                // With position 2, only the Chats tab gets the primary color; the other three get
                // the icon color.
                var col = new Color(AndroidX.Core.Content.ContextCompat.GetColor(activity, (i == position ? selectedColor : iconColor)));
                // Titles are rebuilt from the same strings CreateBottomTabs used so a colored span
                // can be set on them; an index past 3 gets an empty title.
                switch (i)
                {
                    case 0:
                        title = Resources.Strings.ProfilesResources.TimelineTab;
                        break;
                    case 1:
                        title = Resources.Strings.ProfilesResources.FriendsTab;
                        break;
                    case 2:
                        title = Resources.Strings.ProfilesResources.ChatsTab;
                        break;
                    case 3:
                        title = Resources.Strings.ProfilesResources.MoreTab;
                        break;
                }
                var item = tabs.Menu.GetItem(i);
                // SrcIn replaces the icon's pixels with the color while keeping its alpha, so the
                // icon keeps its shape.
                item.Icon.SetColorFilter(col, PorterDuff.Mode.SrcIn);
                var s = new SpannableString(title);
                // The span covers the title from 0 to its length, so the label text matches the
                // icon color.
                s.SetSpan(new ForegroundColorSpan(col), 0, s.Length(), 0);
                item.SetTitle(s);
            }
        }
    }
}
