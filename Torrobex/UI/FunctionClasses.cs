/*
 * Starts the app's screens by building intents whose extras carry user, friend, group and post
 * ids, with gallery, video and forward items serialized to JSON. Screens whose outcome matters are
 * started with StartActivityForResult on a caller-supplied activity and a request code from
 * ActivityResults; the rest start through the stored context and return nothing. CreateCommIntent
 * is the shared base for the chat, media, gallery, video and shortcut intents, so any extra it
 * adds reaches all of them. Pinned chat shortcuts and invite sharing are async void and run on
 * without being awaited. AccountFunctions and ListHelper report changed accounts to a starter and
 * show an empty-list state.
 */
using Android.Content;
using Android.Graphics;
using AndroidX.Core.Content.Resources;
using Torrobex.Common;
using Torrobex.Communication;
using Torrobex.Json;
using Torrobex.Shared;
using Com.Elretia.Iconics.Typeface;
using System;
using System.Collections.Generic;
using System.Threading.Tasks;

namespace Torrobex.UI
{
        /// <summary>
        /// Returns the accounts that changed to the activity that started this one.
        /// </summary>
        internal class AccountFunctions
        {
                /// <summary>
                /// The result is set as Ok on the starter with both extras, replacing any result
                /// set earlier. It reaches the starter's own caller only when the starter finishes.
                /// </summary>
                internal void SetAccountsResult(Android.App.Activity starter, string[] accountsThatChanged, bool addNewAccount)
                {
                        var resultIntent = new Intent();
                        resultIntent.PutExtra(ActivityConsts.ADDNEWACCOUNT, addNewAccount);
                        resultIntent.PutExtra(ActivityConsts.CHANGEDACCOUNTS, accountsThatChanged);

                        starter.SetResult(Android.App.Result.Ok, resultIntent);
                }
        }

        /// <summary>
        /// Builds and starts intents for the app's screens from a given context.
        /// </summary>
        internal class CommonFunctions
        {
                /// <summary>
                /// Serves as the package source for every intent this class builds with new Intent,
                /// and for the StartActivity calls that need no result.
                /// </summary>
                private readonly Context context;

                /// <summary>
                /// No request code is used, so no result comes back to the caller. StartCall and
                /// ReceiveCall differ only in the isCaller value passed here.
                /// </summary>
                private void StartMediaActivity(string userId, string friendId, bool enableVideo, bool isCaller)
                {
                        var mediaIntent = CreateMediaIntent(userId, friendId, enableVideo, isCaller, typeof(MediaActivity));
                        context.StartActivity(mediaIntent);
                }

                internal CommonFunctions(Context context)
                {
                        this.context = context;
                }

                /// <summary>
                /// USERID is always added, even when null; FRIENDID is left out when blank, so
                /// receivers must handle its absence.
                /// </summary>
                internal Intent CreateCommIntent(string userId, string friendId, Type activityType)
                {
                        var commIntent = new Intent(context, activityType);
                        commIntent.PutExtra(ActivityConsts.USERID, userId);

                        if (!string.IsNullOrWhiteSpace(friendId))
                        {
                                commIntent.PutExtra(ActivityConsts.FRIENDID, friendId);
                        }

                        return commIntent;
                }

                /// <summary>
                /// Adds ISCALLER and ENABLEVIDEO on top of the extras from CreateCommIntent. For
                /// example, StartCall("u", "f", true) gives USERID "u", FRIENDID "f", ISCALLER true
                /// and ENABLEVIDEO true.
                /// </summary>
                internal Intent CreateMediaIntent(string userId, string friendId, bool enableVideo, bool isCaller, Type activityType)
                {
                        var commIntent = CreateCommIntent(userId, friendId, activityType);
                        commIntent.PutExtra(ActivityConsts.ISCALLER, isCaller);
                        commIntent.PutExtra(ActivityConsts.ENABLEVIDEO, enableVideo);

                        return commIntent;
                }

                internal void StartChat(string userId, string friendId, Intent sendIntent = null)
                {
                        var chatIntent = CreateCommIntent(userId, friendId, typeof(ChatActivity));
                        // ClearTop reuses an existing chat screen in the back stack and closes the
                        // ones above it instead of stacking another.
                        chatIntent.SetFlags(ActivityFlags.ClearTop);

                        // The share intent's extras are added after USERID and FRIENDID, so a key
                        // with the same name in it replaces the value set by CreateCommIntent.
                        if (sendIntent != null)
                        {
                                // Copies the shared content, type and action from an incoming
                                // share intent so the chat screen can process it as a send.
                                chatIntent.PutExtras(sendIntent);
                                chatIntent.SetType(sendIntent.Type);
                                chatIntent.SetAction(sendIntent.Action);
                        }

                        context.StartActivity(chatIntent);
                }

                /// <summary>
                /// A new group is opened with only the BROADCAST extra and no GROUPID. On return it
                /// is told apart from an edit by the AddGroup request code, where StartEditGroup
                /// uses EditGroup.
                /// </summary>
                internal void StartAddNewGroup(Android.App.Activity starter, bool broadcast)
                {
                        Intent groupIntent = new Intent(context, typeof(GroupActivity));
                        groupIntent.PutExtra(ActivityConsts.BROADCAST, broadcast);

                        starter.StartActivityForResult(groupIntent, (int)ActivityResults.AddGroup);
                }

                internal void StartEditGroup(Android.App.Activity starter, string groupId, bool broadcast)
                {
                        Intent groupIntent = new Intent(context, typeof(GroupActivity));
                        groupIntent.PutExtra(ActivityConsts.GROUPID, groupId);
                        groupIntent.PutExtra(ActivityConsts.BROADCAST, broadcast);

                        starter.StartActivityForResult(groupIntent, (int)ActivityResults.EditGroup);
                }

                /// <summary>
                /// The media list and the gallery both use the Gallery request code, so the starter
                /// cannot tell from the code alone which of the two returned.
                /// </summary>
                internal void StartMediaList(Android.App.Activity starter, string userId, string friendId)
                {
                        Intent mediaIntent = CreateCommIntent(userId, friendId, typeof(MediaListActivity));
                        starter.StartActivityForResult(mediaIntent, (int)ActivityResults.Gallery);
                }

                internal void StartGallery(Android.App.Activity starter, string userId, string friendId, GalleryItem selectedItem, bool fromList)
                {
                        var mediaIntent = CreateCommIntent(userId, friendId, typeof(GalleryActivity));
                        mediaIntent.PutExtra(ActivityConsts.FROMLIST, fromList);
                        // The selected item travels as a JSON string, the same form StartVideo
                        // uses for VIDEOITEM, so the receiving screen has to deserialize it.
                        mediaIntent.PutExtra(ActivityConsts.SELECTEDFILE, JsonHelper.ConvertToJson<GalleryItem>(selectedItem));

                        starter.StartActivityForResult(mediaIntent, (int)ActivityResults.Gallery);
                }

                /// <summary>
                /// The caller side starts the media screen with ISCALLER true; ReceiveCall passes
                /// false.
                /// </summary>
                internal void StartCall(string userId, string friendId, bool enableVideo)
                {
                        StartMediaActivity(userId, friendId, enableVideo, true);
                }

                internal void ReceiveCall(string userId, string friendId, bool enableVideo)
                {
                        StartMediaActivity(userId, friendId, enableVideo, false);
                }

                /// <summary>
                /// Started with plain StartActivity, so unlike the gallery launches, video playback
                /// sends no result back to the caller.
                /// </summary>
                internal void StartVideo(string userId, string friendId, GalleryItem item)
                {
                        var videoIntent = CreateCommIntent(userId, friendId, typeof(VideoActivity));
                        videoIntent.PutExtra(ActivityConsts.VIDEOITEM, JsonHelper.ConvertToJson<GalleryItem>(item));

                        context.StartActivity(videoIntent);
                }

                internal void StartHomeActivity(Android.App.Activity starter)
                {
                        Intent startHome = new Intent(context, typeof(HomeActivity));
                        starter.StartActivityForResult(startHome, (int)ActivityResults.StartActivity);
                }

                /// <summary>
                /// Only FRIENDID is passed, without USERID, and unlike CreateCommIntent it is added
                /// even when blank.
                /// </summary>
                internal void StartFriendActivity(string friendId)
                {
                        Intent friendIntent = new Intent(context, typeof(FriendActivity));
                        friendIntent.PutExtra(ActivityConsts.FRIENDID, friendId);

                        context.StartActivity(friendIntent);
                }

                internal void StartProfileActivity()
                {
                        Intent profileIntent = new Intent(context, typeof(ProfileActivity));

                        context.StartActivity(profileIntent);
                }

                /// <summary>
                /// The post screen returns under the Post request code, and POSTID is added even
                /// when null or blank.
                /// </summary>
                internal void StartPostActivity(Android.App.Activity starter, string postId)
                {
                        Intent postIntent = new Intent(context, typeof(PostActivity));
                        postIntent.PutExtra(ActivityConsts.POSTID, postId);

                        starter.StartActivityForResult(postIntent, (int)ActivityResults.Post);
                }

                /// <summary>
                /// A blank fragment name leaves EXTRASHOWFRAGMENT out altogether rather than
                /// sending an empty value.
                /// </summary>
                internal void StartSettings(Android.App.Activity starter, string fragment)
                {
                        var settingsIntent = new Intent(context, typeof(SettingsActivity));
                        
                        if (!string.IsNullOrWhiteSpace(fragment))
                        {
                                settingsIntent.PutExtra(ActivityConsts.EXTRASHOWFRAGMENT, fragment);
                        }

                        starter.StartActivityForResult(settingsIntent, (int)ActivityResults.Settings);
                }

                internal Intent CreateShortcutIntent(string userId, string friendId)
                {
                        // Shortcuts open the authentication screen first, and ClearTask starts it
                        // in a fresh task, passing along the user and friend extras.
                        var shortcutIntent = CreateCommIntent(userId, friendId, typeof(AuthActivity));
                        shortcutIntent.SetAction(Intent.ActionMain)
                                .SetFlags(ActivityFlags.ClearTask);

                        return shortcutIntent;
                }

                /// <summary>
                /// friend must not be null, because friend.Picture is read before any image loading
                /// starts.
                /// </summary>
                internal async Task<Bitmap> CreateShortcutImage(ShortProfile friend)
                {
                        ImageFileUIHelper imageHelper = new ImageFileUIHelper(context);
                        // Falls back to a placeholder person icon of size 128 when the rounded
                        // picture cannot be loaded.
                        Bitmap bitmap = await imageHelper.GetRoundedBitmapFromUrl(friend.Picture, 0, 0) ?? IconHelper.PersonPlaceHolder(context, 128).ToBitmap();

                        return bitmap;
                }

                /// <summary>
                /// Async void: callers cannot await it or catch its exceptions. The shortcut is
                /// built after the image is ready.
                /// </summary>
                internal async void CreateChatShortcut(string userId, ShortProfile friend)
                {
                        // friend.Id becomes FRIENDID here, and is left out when blank, as
                        // CreateCommIntent does. The same id is still part of the shortcut id
                        // built below.
                        var chatIntent = CreateShortcutIntent(userId, friend.Id);

                        // Awaiting here hands control back to the caller, so the pin request below
                        // happens later, once the picture or the placeholder is ready.
                        var bitmap = await CreateShortcutImage(friend);

                        // A new GUID in the id makes every request a separate shortcut, so pinning
                        // the same chat twice creates two.
                        var shortchut = new Android.Content.PM.ShortcutInfo.Builder(context, $"{ userId }_{ friend.Id }_{ Guid.NewGuid():N}")
                                .SetIntent(chatIntent)
                                .SetLongLabel(friend.Name)
                                .SetShortLabel(friend.Name)
                                .SetIcon(Android.Graphics.Drawables.Icon.CreateWithBitmap(bitmap))
                                .Build();

                        // Passing null as the IntentSender means the app gets no callback when the
                        // user finishes pinning.
                        var shortcutManager = (Android.Content.PM.ShortcutManager)context.GetSystemService(Context.ShortcutService);

                        shortcutManager.RequestPinShortcut(shortchut, null);
                }

                internal async void SendInvite()
                {
                        // Declared outside the using block so the link is still usable after the
                        // progress dialog is disposed.
                        InviteLink inviteLink = null;
                        MessagesHelper showMessage = new MessagesHelper();

                        // The progress dialog is shown for the request and hidden before any
                        // result is displayed.
                        using (var progress = showMessage.ShowProgress(Resources.Strings.GlobalResources.PrepareInvite))
                        {
                                // The link is requested for the account held in Globals.User.
                                inviteLink = await Globals.Client.GetInviteLinkIDAndText(Globals.User);
                                // If the request throws, this Hide is skipped and only the
                                // disposal at the end of the using block runs.
                                progress.Hide();
                        }

                        // A null link is reported as no answer; otherwise the link text goes to
                        // the system share sheet.
                        if (inviteLink == null)
                        {
                                MessagesHelper.ShowNoAnswer();
                        }
                        else
                        {
                                // The share title is the localized InviteAFriend text followed by
                                // a colon, and the body is only the link text.
                                var share = new Xamarin.Essentials.ShareTextRequest
                                {
                                        Text = inviteLink.LinkText,
                                        Title = $"{Resources.Strings.GlobalResources.InviteAFriend}:"
                                };

                                await Xamarin.Essentials.Share.RequestAsync(share);
                        }
                }
        }

        /// <summary>
        /// Opens the selection screen from the given activity. Unlike CommonFunctions it holds no
        /// context, so the starter is used to build the intent.
        /// </summary>
        internal class SelectFunctions
        {
                internal void StartSelect(Android.App.Activity starter)
                {
                        // Passing null forward items takes the plain path in the overload below,
                        // so the empty fromUserId is never added.
                        StartSelect(starter, string.Empty, null);
                }

                /// <summary>
                /// Without forward items this opens a plain selection; with them, SendTo carries
                /// the source user and the items as JSON.
                /// </summary>
                internal void StartSelect(Android.App.Activity starter, string fromUserId, HashSet<ForwardItem> forwardItems)
                {
                        Intent selectIntent = new Intent(starter, typeof(SelectActivity));

                        // Only null selects the plain path; an empty but non-null set still takes
                        // the SendTo path and is sent as JSON.
                        if (forwardItems != null)
                        {
                                selectIntent.SetAction(Intent.ActionSendto);
                                selectIntent.PutExtra(ActivityConsts.FORWARDFROMUSER, fromUserId);
                                selectIntent.PutExtra(ActivityConsts.FORWARDELEMENTS, JsonHelper.ConvertToJson<HashSet<ForwardItem>>(forwardItems));
                        }

                        // Started without a request code, so the selection screen returns no
                        // result to the starter.
                        starter.StartActivity(selectIntent);
                }
        }

        internal class ListHelper
        {
                /// <summary>
                /// Always shows the empty-state layout; the text and icon keep their layout
                /// defaults when blank or null.
                /// </summary>
                internal void SetNoMedia(Android.Views.View view, string text, IIcon icon)
                {
                        // The view must contain layoutNoMedia, because its visibility is set
                        // whatever the arguments. txtNoMedia and imgNoMedia are used only when
                        // text or an icon is given.
                        var layoutNoMedia = view.FindViewById<Android.Widget.LinearLayout>(Resource.Id.layoutNoMedia);
                        var txtNoMedia = view.FindViewById<Android.Widget.TextView>(Resource.Id.txtNoMedia);
                        var imgNoMedia = view.FindViewById<Android.Widget.ImageView>(Resource.Id.imgNoMedia);

                        layoutNoMedia.Visibility = Android.Views.ViewStates.Visible;

                        if (!string.IsNullOrWhiteSpace(text))
                        {
                                txtNoMedia.Text = text;
                        }

                        if (icon != null)
                        {
                                // The icon drawable is built from the view's context with the
                                // md_grey_500 color resource.
                                imgNoMedia.SetImageDrawable(IconHelper.Drawable(view.Context, icon, 0, Resource.Color.md_grey_500, 0));
                        }
                }
        }
}
