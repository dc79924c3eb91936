/*
 * Builds font-glyph drawables for menu items, placeholders and file types, and fills Android menus
 * with them. Each Prepare method either inflates a menu resource or uses one already inflated. It
 * then finds items by id, gives them icons from Drawable with a size in dp and a color resource,
 * and sets visibility from its arguments. Most Prepare methods end by calling SetLanguagesStrings,
 * which swaps each title for localized text keyed by the current title. Drawable is the shared
 * builder. GetColor and GetPlaceHolder choose black or white from ThemeHelper.BackTheme. A title
 * set after SetLanguagesStrings, as in PrepareChatMenu, is kept as set.
 */
using System;
using System.IO;

using Android.App;
using Android.Content;
using Android.Graphics.Drawables;
using Android.OS;
using Android.Views;

using AndroidX.AppCompat.Widget;
using AndroidX.Core.Content;

using Torrobex.Common;
using Torrobex.Communication;
using Torrobex.Json;
using Torrobex.Resources.Strings;
using Torrobex.Shared;

using Com.Elretia.Iconics;
using Com.Elretia.Iconics.Typeface;
using Com.Elretia.Typeface;

using Org.Json;

namespace Torrobex.UI
{
    static class IconHelper
    {
        /// <summary>
        /// Walks every item of the menu depth-first and uses each item's current title as a key
        /// into MenuResources. When the lookup gives non-blank text, that text replaces the title;
        /// otherwise the inflated title stays. The method recurses into submenus, so nested items
        /// such as the audio submenu in PrepareMediaMenu are translated too. Because the key is
        /// whatever title the item holds at the moment, a title set by code before this call is
        /// also looked up.
        /// </summary>
        private static void SetLanguagesStrings(IMenu menu)
        {
            for (int i = 0; i < menu.Size(); i++)
            {
                IMenuItem item = menu.GetItem(i);
                // Items with no title give a null TitleFormatted. The null-conditional turns that
                // into a null string, which the blank check then skips.
                string title = item.TitleFormatted?.ToString();
                if (!string.IsNullOrWhiteSpace(title))
                {
                    // ResourceManager.GetString returns null for a key that is not in the
                    // resources, and the check below treats that as "keep the current title".
                    string str = MenuResources.ResourceManager.GetString(title);
                    if (!string.IsNullOrWhiteSpace(str))
                        item.SetTitle(str);
                }
                if (item.HasSubMenu)
                    SetLanguagesStrings(item.SubMenu);
            }
        }

        /// <summary>
        /// Gives the overflow item (menu_more) a vertical three-dot glyph, 16 dp, in the theme
        /// color. The inflated menu must contain that id, because the result of FindItem is used
        /// without a check.
        /// </summary>
        private static void HandleMoreMenu(Activity activity, IMenu menu)
        {
            IMenuItem more = menu.FindItem(Resource.Id.menu_more);
            IconicsDrawable drawable = Drawable(activity, GoogleMaterial.Icon.GmdMoreVert, 16, GetColor());
            more.SetIcon(drawable);
        }

        /// <summary>
        /// Builds a square placeholder glyph in pixels. Passing sizeDp 0 to Drawable skips its dp
        /// sizing, so the size set below is the one that counts. The glyph is black on a light
        /// background theme and white otherwise. setBackground adds the circle color resource as
        /// the background fill.
        /// </summary>
        private static IconicsDrawable GetPlaceHolder(Context context, IIcon icon, int width, bool setBackground = true)
        {
            IconicsDrawable drawable = Drawable(context, icon, 0, ThemeHelper.BackTheme == ThemeHelper.BackColors.Light ? Android.Resource.Color.Black : Android.Resource.Color.White, setBackground ? Resource.Color.circle : 0);
            // Width 0 means "fill the screen": the larger display dimension is used, so on a 1080
            // x 2340 display the placeholder is 2340 px square.
            if (width == 0)
                width = Math.Max(context.Resources.DisplayMetrics.HeightPixels, context.Resources.DisplayMetrics.WidthPixels);
            drawable.SizeXPx = width;
            drawable.SizeYPx = width;
            // Padding is a quarter of the width, using integer division: 2340 gives 585 px, and 50
            // gives 12 px.
            drawable.PaddingPx = width / 4;
            return drawable;
        }

        /// <summary>
        /// Sets the icon and title directly, with no resource lookup. If the caller later runs
        /// SetLanguagesStrings, this title is still passed through it as a key.
        /// </summary>
        private static void SetMenuTextAndIcon(IMenuItem menu, string text, IconicsDrawable icon)
        {
            menu.SetIcon(icon);
            menu.SetTitle(text);
        }

        /// <summary>
        /// Returns the Android black color resource when BackTheme is Light, and white for any
        /// other value. Drawable's default instead tests ThemeHelper.IsDarkBack, so the two agree
        /// only as far as those two ThemeHelper values agree.
        /// </summary>
        internal static int GetColor() => ThemeHelper.BackTheme == ThemeHelper.BackColors.Light ? Android.Resource.Color.Black : Android.Resource.Color.White;

        /// <summary>
        /// Creates an IconicsDrawable for the glyph. A nonzero sizeDp is converted to pixels
        /// through ImageFileUIHelper.DPToPixel and applied to both axes, so the icon is square. A
        /// sizeDp of 0 leaves the size to the caller. colorRes and backgroundColorRes are resource
        /// ids, not color values, and ContextCompat resolves them into ColorStateLists. A colorRes
        /// of 0 selects the theme default. A backgroundColorRes of 0 means no background.
        /// </summary>
        internal static IconicsDrawable Drawable(Context context, IIcon icon, int sizeDp, int colorRes = 0, int backgroundColorRes = 0)
        {
            IconicsDrawable drawable = new IconicsDrawable(context, icon);
            if (sizeDp != 0)
            {
                ImageFileUIHelper helper = new ImageFileUIHelper(context);
                int sizePx = helper.DPToPixel(sizeDp);
                drawable.SizeXPx = sizePx;
                drawable.SizeYPx = sizePx;
            }
            // The nested conditional reads as colorRes == 0 ? (IsDarkBack ? White : Black) :
            // colorRes. So 0 means white on a dark background and black otherwise.
            drawable.ColorList = ContextCompat.GetColorStateList(context, colorRes == 0 ? ThemeHelper.IsDarkBack ? Android.Resource.Color.White : Android.Resource.Color.Black : colorRes);
            if (backgroundColorRes != 0)
                drawable.BackgroundColorList = ContextCompat.GetColorStateList(context, backgroundColorRes);
            return drawable;
        }

        /// <summary>
        /// Maps a file name's extension to a regular-style Font Awesome file icon, ignoring case. A
        /// null or blank name, a name with no extension, and any extension not listed all return
        /// the generic file icon. For example, "Report.DOCX" gives ".DOCX", which becomes "docx"
        /// and returns the Word icon.
        /// </summary>
        internal static IIcon GetFileIcon(string Filename)
        {
            IIcon icon = FontAwesomeRegular.Icon.FarFile;
            if (!string.IsNullOrWhiteSpace(Filename))
            {
                string extension = Path.GetExtension(Filename);
                if (!string.IsNullOrWhiteSpace(extension))
                {
                    // Path.GetExtension returns the extension with its leading dot, so removing
                    // dots leaves the bare lowercase extension to match against the cases below.
                    extension = extension.ToLower().Replace(".", string.Empty);
                    switch (extension)
                    {
                        case "txt":
                            icon = FontAwesomeRegular.Icon.FarFileAlt;
                            break;
                        case "csv":
                        case "ods":
                        case "xls":
                        case "xlsx":
                            icon = FontAwesomeRegular.Icon.FarFileExcel;
                            break;
                        case "odt":
                        case "doc":
                        case "docx":
                            icon = FontAwesomeRegular.Icon.FarFileWord;
                            break;
                        case "odp":
                        case "ppt":
                        case "pptx":
                            icon = FontAwesomeRegular.Icon.FarFilePowerpoint;
                            break;
                        case "pdf":
                            icon = FontAwesomeRegular.Icon.FarFilePdf;
                            break;
                        // Only the last segment of a compound extension reaches this switch:
                        // "backup.tar.gz" arrives as "gz" and still gets the archive icon.
                        case "7z":
                        case "ace":
                        case "arc":
                        case "bz2":
                        case "gz":
                        case "lz":
                        case "lzma":
                        case "rar":
                        case "tar":
                        case "tgz":
                        case "txz":
                        case "tlz":
                        case "xz":
                        case "z":
                        case "zip":
                        case "zipx":
                        case "zz":
                            icon = FontAwesomeRegular.Icon.FarFileArchive;
                            break;
                    }
                }
            }
            return icon;
        }

        #region iconic drawables
        /// <summary>
        /// Placeholder shortcuts. The file, audio, video, image and folder glyphs have no circle
        /// background, while the group, broadcast and person glyphs have one. A width of 0 sizes
        /// them to the screen, as in GetPlaceHolder.
        /// </summary>
        internal static IconicsDrawable FilePlaceHolder(Context context, int width) => GetPlaceHolder(context, FontAwesome.Icon.FawFile, width, false);
        internal static IconicsDrawable AudioPlaceHolder(Context context, int width) => GetPlaceHolder(context, GoogleMaterial.Icon.GmdAudiotrack, width, false);
        internal static IconicsDrawable VideoPlaceHolder(Context context, int width) => GetPlaceHolder(context, GoogleMaterial.Icon.GmdPersonalVideo, width, false);
        internal static IconicsDrawable ImagePlaceHolder(Context context, int width) => GetPlaceHolder(context, GoogleMaterial.Icon.GmdImage, width, false);
        internal static IconicsDrawable GroupPlaceHolder(Context context, int width) => GetPlaceHolder(context, GoogleMaterial.Icon.GmdGroup, width, true);
        internal static IconicsDrawable BroadcastPlaceHolder(Context context, int width) => GetPlaceHolder(context, FontAwesome.Icon.FawBroadcastTower, width, true);
        internal static IconicsDrawable FolderPlaceHolder(Context context, int width) => GetPlaceHolder(context, GoogleMaterial.Icon.GmdFolder, width, false);
        internal static IconicsDrawable PersonPlaceHolder(Context context, int width) => GetPlaceHolder(context, GoogleMaterial.Icon.GmdPerson, width, true);

        #endregion
        #region menu handlers

        /// <summary>
        /// Fills the long-press popup for one chat message. A single Intent carrying the message as
        /// JSON is attached to all seven items, so whichever item is clicked, its intent lets the
        /// handler recover the message. Delete keeps the visibility it was inflated with. The other
        /// items are shown or hidden by the message's sender, type, sharing flag, lifetime and age.
        /// </summary>
        internal static void PrepareMessageContextMenu(Activity activity, PopupMenu popup, DetailChat message)
        {
            Intent intent = new Intent();
            intent.PutExtra(ActivityConsts.MESSAGEITEM, message.ConvertToJson(false));

            popup.Inflate(Resource.Menu.popup);

            IMenuItem Save = popup.Menu.FindItem(Resource.Id.action_save_as);
            IMenuItem Edit = popup.Menu.FindItem(Resource.Id.action_edit);
            IMenuItem Copy = popup.Menu.FindItem(Resource.Id.action_copy);
            IMenuItem Share = popup.Menu.FindItem(Resource.Id.action_share);
            IMenuItem Quote = popup.Menu.FindItem(Resource.Id.action_quote);
            IMenuItem Delete = popup.Menu.FindItem(Resource.Id.action_delete);
            IMenuItem Forward = popup.Menu.FindItem(Resource.Id.action_forward);

            // Glyph sizes differ per icon (15 to 20 dp), so each one is tuned separately rather
            // than using a shared size.
            Save.SetIcon(Drawable(activity, GoogleMaterial.Icon.GmdSave, 20, GetColor()));
            Edit.SetIcon(Drawable(activity, GoogleMaterial.Icon.GmdEdit, 18, GetColor()));
            Copy.SetIcon(Drawable(activity, GoogleMaterial.Icon.GmdContentCopy, 20, GetColor()));
            Share.SetIcon(Drawable(activity, GoogleMaterial.Icon.GmdShare, 20, GetColor()));
            Quote.SetIcon(Drawable(activity, GoogleMaterial.Icon.GmdFormatQuote, 20, GetColor()));
            Delete.SetIcon(Drawable(activity, GoogleMaterial.Icon.GmdDelete, 18, GetColor()));
            Forward.SetIcon(Drawable(activity, GoogleMaterial.Icon.GmdForward, 15, GetColor()));

            Save.SetIntent(intent);
            Edit.SetIntent(intent);
            Copy.SetIntent(intent);
            Share.SetIntent(intent);
            Quote.SetIntent(intent);
            Delete.SetIntent(intent);
            Forward.SetIntent(intent);

            // Save needs a media-type message that allows sharing and has a Lifetime of 0. Copy,
            // Share, Quote and Forward below need the same sharing and lifetime conditions, but
            // not the media type.
            Save.SetVisible(ConversationHelper.IsMediaMessage(message.Type) && message.AllowShare && message.Lifetime == 0);
            // Edit is offered only for the user's own non-forwarded text messages within 15
            // minutes of TimeTicks, compared against UtcNow. A message stamped 10:00 UTC can be
            // edited at 10:14 but not at 10:16.
            Edit.SetVisible(message.IsSender && message.Type == MessageType.Text && !message.Forwarded && new DateTime(message.TimeTicks).AddMinutes(15) > DateTime.UtcNow);
            Copy.SetVisible(message.AllowShare && message.Lifetime == 0);
            Share.SetVisible(message.AllowShare && message.Lifetime == 0);
            Quote.SetVisible(message.AllowShare && message.Lifetime == 0);
            Forward.SetVisible(message.AllowShare && message.Lifetime == 0);

            // Localization runs last, after all items are configured.
            SetLanguagesStrings(popup.Menu);
        }

        /// <summary>
        /// Fills the audio-output popup with receiver, speaker, headset and Bluetooth items, each
        /// with an icon in the theme color.
        /// </summary>
        internal static void PrepareAudioMenu(Activity activity, PopupMenu popup)
        {
            popup.Inflate(Resource.Menu.popup_audio);

            IMenuItem Receiver = popup.Menu.FindItem(Resource.Id.menu_audio_internal);
            IMenuItem Speaker = popup.Menu.FindItem(Resource.Id.menu_audio_speaker);
            IMenuItem Headset = popup.Menu.FindItem(Resource.Id.menu_audio_headset);
            IMenuItem Bluetooth = popup.Menu.FindItem(Resource.Id.menu_audio_bluetooth);

            Receiver.SetIcon(Drawable(activity, GoogleMaterial.Icon.GmdPhonelinkRing, 22, GetColor()));
            Speaker.SetIcon(Drawable(activity, GoogleMaterial.Icon.GmdVolumeUp, 21, GetColor()));
            Headset.SetIcon(Drawable(activity, GoogleMaterial.Icon.GmdHeadset, 21, GetColor()));
            Bluetooth.SetIcon(Drawable(activity, GoogleMaterial.Icon.GmdBluetooth, 21, GetColor()));

            SetLanguagesStrings(popup.Menu);
        }

        /// <summary>
        /// The audio output choices sit in the submenu of action_audio, so they are found through
        /// Description.SubMenu rather than the top menu. The camera icon is always white and the
        /// submenu icons are always black, whatever the theme. SetLanguagesStrings recurses, so the
        /// submenu titles are localized too.
        /// </summary>
        internal static void PrepareMediaMenu(Activity activity, IMenu menu)
        {
            activity.MenuInflater.Inflate(Resource.Menu.mediamenu, menu);

            IMenuItem Camera = menu.FindItem(Resource.Id.menu_camera_direction);
            IMenuItem Description = menu.FindItem(Resource.Id.action_audio);

            IMenuItem Receiver = Description.SubMenu.FindItem(Resource.Id.menu_audio_internal);
            IMenuItem Speaker = Description.SubMenu.FindItem(Resource.Id.menu_audio_speaker);
            IMenuItem Headset = Description.SubMenu.FindItem(Resource.Id.menu_audio_headset);
            IMenuItem Bluetooth = Description.SubMenu.FindItem(Resource.Id.menu_audio_bluetooth);

            Camera.SetIcon(Drawable(activity, GoogleMaterial.Icon.GmdCameraFront, 22, Android.Resource.Color.White));

            Receiver.SetIcon(Drawable(activity, GoogleMaterial.Icon.GmdPhonelinkRing, 22, Android.Resource.Color.Black));
            Speaker.SetIcon(Drawable(activity, GoogleMaterial.Icon.GmdVolumeUp, 21, Android.Resource.Color.Black));
            Headset.SetIcon(Drawable(activity, GoogleMaterial.Icon.GmdHeadset, 21, Android.Resource.Color.Black));
            Bluetooth.SetIcon(Drawable(activity, GoogleMaterial.Icon.GmdBluetooth, 21, Android.Resource.Color.Black));

            SetLanguagesStrings(menu);
        }

        /// <summary>
        /// For groups, the profile and call items are hidden; one-to-one chats get call icons
        /// instead. Edit appears only for group owners, and Leave only for group members who are
        /// not owners. The shortcut item depends on the platform version and on launcher support
        /// for pinned shortcuts.
        /// </summary>
        internal static void PrepareChatMenu(Activity activity, IMenu menu, bool isGroup, bool broadcast, bool isOwner, bool isMember)
        {
            activity.MenuInflater.Inflate(Resource.Menu.chat, menu);

            IMenuItem Profile = menu.FindItem(Resource.Id.action_show_profile);
            IMenuItem Shortcut = menu.FindItem(Resource.Id.action_create_shortcut);
            IMenuItem Audio = menu.FindItem(Resource.Id.mnuSelfItemCall);
            IMenuItem Video = menu.FindItem(Resource.Id.mnuItemCall);
            IMenuItem Edit = menu.FindItem(Resource.Id.action_edit_group);
            IMenuItem Leave = menu.FindItem(Resource.Id.action_leave_group);


            if (isGroup)
            {
                Profile.SetVisible(false);
                Audio.SetVisible(false);
                Video.SetVisible(false);
            }
            else
            {
                Audio.SetIcon(Drawable(activity, GoogleMaterial.Icon.GmdCall, 18, GetColor()));
                Video.SetIcon(Drawable(activity, GoogleMaterial.Icon.GmdVideocam, 18, GetColor()));
            }

            Edit.SetVisible(isGroup && isOwner);
            Leave.SetVisible(isGroup && !isOwner && isMember);

            if (Build.VERSION.SdkInt < BuildVersionCodes.O)
                Shortcut.SetVisible(false);
            else
            {
                // ShortcutManager and IsRequestPinShortcutSupported exist from API level 26 (O)
                // onward, which is why the version check above guards this branch.
                Android.Content.PM.ShortcutManager shortcutManager = (Android.Content.PM.ShortcutManager)activity.GetSystemService(Context.ShortcutService);
                Shortcut.SetVisible(shortcutManager.IsRequestPinShortcutSupported);
            }

            SetLanguagesStrings(menu);
            // This title is set after SetLanguagesStrings, so the broadcast or group wording is
            // final and not replaced by the resource lookup.
            if (isGroup)
                Edit.SetTitle(broadcast ? MenuResources.EditBroadcast : MenuResources.EditGroup);
        }

        /// <summary>
        /// The Edit icon follows the theme color, while the Chat, Audio and Video icons are always
        /// white.
        /// </summary>
        internal static void PrepareFriendMenu(Activity activity, IMenu menu)
        {
            activity.MenuInflater.Inflate(Resource.Menu.friend_menu, menu);

            IMenuItem Chat = menu.FindItem(Resource.Id.menu_chat);
            IMenuItem Edit = menu.FindItem(Resource.Id.menu_edit_name);
            IMenuItem Audio = menu.FindItem(Resource.Id.mnuSelfItemCall);
            IMenuItem Video = menu.FindItem(Resource.Id.mnuItemCall);

            Edit.SetIcon(Drawable(activity, GoogleMaterial.Icon.GmdEdit, 18, GetColor()));
            Chat.SetIcon(Drawable(activity, GoogleMaterial.Icon.GmdChat, 20, Android.Resource.Color.White));
            Audio.SetIcon(Drawable(activity, GoogleMaterial.Icon.GmdCall, 18, Android.Resource.Color.White));
            Video.SetIcon(Drawable(activity, GoogleMaterial.Icon.GmdVideocam, 18, Android.Resource.Color.White));

            SetLanguagesStrings(menu);
        }

        /// <summary>
        /// When the device has no flash, the flash item is hidden and gets no icon. Otherwise it
        /// starts with the flash-off glyph.
        /// </summary>
        internal static void PrepareScanMenu(Activity activity, IMenu menu, bool hasFlash)
        {
            activity.MenuInflater.Inflate(Resource.Menu.scan, menu);

            IMenuItem Share = menu.FindItem(Resource.Id.menu_scan__share);
            IMenuItem Flash = menu.FindItem(Resource.Id.menu_scan__flash);

            Share.SetIcon(Drawable(activity, GoogleMaterial.Icon.GmdShare, 20, GetColor()));
            if (!hasFlash)
                Flash.SetVisible(false);
            else
                Flash.SetIcon(Drawable(activity, GoogleMaterial.Icon.GmdFlashOff, 20, GetColor()));

            SetLanguagesStrings(menu);
        }

        /// <summary>
        /// Does not inflate anything: the menu must already contain the copy, share, delete and
        /// forward ids, because every lookup result is used without a check.
        /// </summary>
        internal static void PrepareChatActionMenu(Activity activity, IMenu menu)
        {
            IMenuItem Copy = menu.FindItem(Resource.Id.action_copy);
            IMenuItem Share = menu.FindItem(Resource.Id.action_share);
            IMenuItem Delete = menu.FindItem(Resource.Id.action_delete);
            IMenuItem Forward = menu.FindItem(Resource.Id.action_forward);

            Copy.SetIcon(Drawable(activity, GoogleMaterial.Icon.GmdContentCopy, 20, GetColor()));
            Share.SetIcon(Drawable(activity, GoogleMaterial.Icon.GmdShare, 20, GetColor()));
            Delete.SetIcon(Drawable(activity, GoogleMaterial.Icon.GmdDelete, 18, GetColor()));
            Forward.SetIcon(Drawable(activity, GoogleMaterial.Icon.GmdForward, 15, GetColor()));

            SetLanguagesStrings(menu);
        }

        /// <summary>
        /// Like PrepareChatActionMenu, this expects a menu that is already inflated and contains
        /// the delete and forward ids.
        /// </summary>
        internal static void PrepareMediaListActionMenu(Activity activity, IMenu menu)
        {
            IMenuItem Delete = menu.FindItem(Resource.Id.action_delete);
            IMenuItem Forward = menu.FindItem(Resource.Id.action_forward);

            Delete.SetIcon(Drawable(activity, GoogleMaterial.Icon.GmdDelete, 18, GetColor()));
            Forward.SetIcon(Drawable(activity, GoogleMaterial.Icon.GmdForward, 15, GetColor()));

            SetLanguagesStrings(menu);
        }

        /// <summary>
        /// Expects a menu that is already inflated and contains the delete and edit-friend ids.
        /// </summary>
        internal static void PrepareFriendsActionMenu(Activity activity, IMenu menu)
        {
            IMenuItem Delete = menu.FindItem(Resource.Id.action_delete);
            IMenuItem Edit = menu.FindItem(Resource.Id.action_edit_friend);

            Edit.SetIcon(Drawable(activity, GoogleMaterial.Icon.GmdEdit, 18, GetColor()));
            Delete.SetIcon(Drawable(activity, GoogleMaterial.Icon.GmdDelete, 18, GetColor()));

            SetLanguagesStrings(menu);
        }

        /// <summary>
        /// Expects a menu that is already inflated and contains the action_add id, which here gets
        /// a check-mark glyph.
        /// </summary>
        internal static void PrepareMediaSelectActionMenu(Activity activity, IMenu menu)
        {
            IMenuItem Select = menu.FindItem(Resource.Id.action_add);
            Select.SetIcon(Drawable(activity, GoogleMaterial.Icon.GmdCheck, 18, GetColor()));
            SetLanguagesStrings(menu);
        }

        /// <summary>
        /// Uses the given inflater when there is one, and otherwise falls back to the activity's
        /// own MenuInflater. The delete icon is white when the activity's Themes reports a
        /// collapsing activity, and uses the theme color otherwise.
        /// </summary>
        internal static void PrepareDeleteMenu(BaseActivity activity, MenuInflater inflater, IMenu menu)
        {
            if (inflater != null)
                inflater.Inflate(Resource.Menu.delete_menu, menu);
            else
                activity.MenuInflater.Inflate(Resource.Menu.delete_menu, menu);

            IMenuItem Delete = menu.FindItem(Resource.Id.action_delete);
            Delete.SetIcon(Drawable(activity, GoogleMaterial.Icon.GmdDelete, 18, activity.Themes.IsCollapsingActivity(activity) ? Android.Resource.Color.White : GetColor()));

            SetLanguagesStrings(menu);
        }

        /// <summary>
        /// Unlike PrepareDeleteMenu, this uses the passed inflater with no null fallback. The
        /// refresh icon is always white.
        /// </summary>
        internal static void PrepareRefreshMenu(Activity activity, MenuInflater inflater, IMenu menu)
        {
            inflater.Inflate(Resource.Menu.refresh, menu);

            IMenuItem Refresh = menu.FindItem(Resource.Id.refresh);
            Refresh.SetIcon(Drawable(activity, GoogleMaterial.Icon.GmdRefresh, 20, Android.Resource.Color.White));
            SetLanguagesStrings(menu);
        }

        /// <summary>
        /// Sets only the Page item, with its GlobalResources title. SetLanguagesStrings is not
        /// called, so every other item keeps its inflated title.
        /// </summary>
        internal static void PrepareHomePostMenu(Activity activity, MenuInflater inflater, IMenu menu)
        {
            inflater.Inflate(Resource.Menu.home_post, menu);

            IMenuItem Page = menu.FindItem(Resource.Id.menu_home);
            SetMenuTextAndIcon(Page, GlobalResources.Page, Drawable(activity, Ionicons.Icon.IonIosHome, 18, GetColor()));
        }

        /// <summary>
        /// Configures the search and page items, then the overflow icon, and localizes last, so the
        /// Page title set here is also passed through the resource lookup.
        /// </summary>
        internal static void PrepareInviteMenu(Activity activity, MenuInflater inflater, IMenu menu)
        {
            inflater.Inflate(Resource.Menu.invite, menu);

            IMenuItem Page = menu.FindItem(Resource.Id.menu_page);
            IMenuItem Search = menu.FindItem(Resource.Id.action_search);

            Search.SetIcon(Drawable(activity, GoogleMaterial.Icon.GmdSearch, 18, GetColor()));
            SetMenuTextAndIcon(Page, GlobalResources.Page, Drawable(activity, Ionicons.Icon.IonIosHome, 18, GetColor()));
            HandleMoreMenu(activity, menu);
            SetLanguagesStrings(menu);
        }

        /// <summary>
        /// Same page, overflow and localization steps as PrepareInviteMenu, but without a search
        /// item.
        /// </summary>
        internal static void PrepareChatsMenu(Activity activity, MenuInflater inflater, IMenu menu)
        {
            inflater.Inflate(Resource.Menu.chats, menu);

            IMenuItem Page = menu.FindItem(Resource.Id.menu_page);
            SetMenuTextAndIcon(Page, GlobalResources.Page, Drawable(activity, Ionicons.Icon.IonIosHome, 18, GetColor()));
            HandleMoreMenu(activity, menu);
            SetLanguagesStrings(menu);
        }

        /// <summary>
        /// Both gallery icons are always white.
        /// </summary>
        internal static void PrepareGalleryMenu(Activity activity, IMenu menu)
        {
            activity.MenuInflater.Inflate(Resource.Menu.gallery, menu);

            IMenuItem Album = menu.FindItem(Resource.Id.action_open_list);
            IMenuItem Forward = menu.FindItem(Resource.Id.action_forward);

            Album.SetIcon(Drawable(activity, GoogleMaterial.Icon.GmdApps, 17, Android.Resource.Color.White));
            Forward.SetIcon(Drawable(activity, GoogleMaterial.Icon.GmdForward, 15, Android.Resource.Color.White));
            SetLanguagesStrings(menu);
        }

        /// <summary>
        /// The mSelect item gets a checkbox glyph in the theme color.
        /// </summary>
        internal static void PrepareMediaSelectMenu(Activity activity, IMenu menu)
        {
            activity.MenuInflater.Inflate(Resource.Menu.mediaselect, menu);

            IMenuItem Selected = menu.FindItem(Resource.Id.mSelect);
            Selected.SetIcon(Drawable(activity, GoogleMaterial.Icon.GmdCheckBox, 18, GetColor()));
            SetLanguagesStrings(menu);
        }

        /// <summary>
        /// Inflates the search menu and gives action_search a search glyph in the theme color.
        /// </summary>
        internal static void PrepareSearchMenu(Activity activity, IMenu menu)
        {
            activity.MenuInflater.Inflate(Resource.Menu.menu_search, menu);

            IMenuItem Search = menu.FindItem(Resource.Id.action_search);
            Search.SetIcon(Drawable(activity, GoogleMaterial.Icon.GmdSearch, 18, GetColor()));
            SetLanguagesStrings(menu);
        }

        /// <summary>
        /// Inflates add_menu and gives action_add a 15 dp plus glyph in the theme color.
        /// </summary>
        internal static void PrepareAddMenu(Activity activity, IMenu menu)
        {
            activity.MenuInflater.Inflate(Resource.Menu.add_menu, menu);

            IMenuItem Select = menu.FindItem(Resource.Id.action_add);
            Select.SetIcon(Drawable(activity, GoogleMaterial.Icon.GmdAdd, 15, GetColor()));
            SetLanguagesStrings(menu);
        }

        /// <summary>
        /// The profile-edit and settings icons in the home menu are always white.
        /// </summary>
        internal static void PrepareHomeMenu(Activity activity, IMenu menu)
        {
            activity.MenuInflater.Inflate(Resource.Menu.Home, menu);
            IMenuItem edit = menu.FindItem(Resource.Id.nav_profile);
            IMenuItem settings = menu.FindItem(Resource.Id.nav_settings);

            edit.SetIcon(Drawable(activity, GoogleMaterial.Icon.GmdEdit, 18, Android.Resource.Color.White));
            settings.SetIcon(Drawable(activity, GoogleMaterial.Icon.GmdSettings, 20, Android.Resource.Color.White));
            SetLanguagesStrings(menu);
        }

        #endregion
    }
}
