/*
 * Lists the media shared with a friend or group, grouped by period, with an action mode for
 * deleting or forwarding several items. GetMediaLists gets the groups from
 * ConversationHelper.GetSortedMediaMessages, passing the localized this-week, this-month and
 * last-month labels. A single selected item opens either as a file or in the gallery. The gallery
 * returns a ChatResult, and a deletion reported there or made here refreshes the fragments and
 * sets MessageDeleted on this activity's own chatResult, which this activity in turn returns to
 * its caller.
 */
using Android.OS;
using Android.Content;
using Android.App;
using Android.Views;
using AndroidX.AppCompat.View;
using Torrobex.Common;
using Torrobex.Json;
using Torrobex.Resources.Strings;
using Torrobex.Shared;
using System.Collections.Generic;

namespace Torrobex.UI
{
    [Activity(Label = "@string/my_name", ScreenOrientation = Android.Content.PM.ScreenOrientation.Portrait)]
    class MediaListActivity : MediaBaseActivity, IMediaHandle
    {
        protected override void OnCreate(Bundle savedInstanceState)
        {
            base.OnCreate(savedInstanceState);

            actionMenuId = Resource.Menu.menu_selected;
            useLifetime = true;
        }

        protected override void OnActivityResult(int requestCode, Result resultCode, Intent data)
        {
            base.OnActivityResult(requestCode, resultCode, data);

            if ((int)resultCode == (int)Result.Ok)
            {
                if (requestCode == (int)ActivityResults.Gallery)
                {
                    // The returned result is parsed only for the gallery request, so other request
                    // codes never touch its extras.
                    ChatResult ChatResult = JsonHelper.ConvertToObject<ChatResult>(data.GetStringExtra(ActivityConsts.CHATRESULT));
                    if (ChatResult.MessageDeleted)
                    {
                        RefreshFragments();
                    }

                    // OR-ing the flags keeps a deletion already recorded, here or on an earlier
                    // gallery visit, from being cleared by a later result that deleted nothing.
                    chatResult.MessageDeleted = chatResult.MessageDeleted || ChatResult.MessageDeleted;
                }
            }
        }

        protected override async System.Threading.Tasks.Task<MediaLists> GetMediaLists()
        {
            MediaLists mediaLists = await ConversationHelper.GetSortedMediaMessages(userId, friendId, friend.IsGroup, null,
                GlobalResources.ThisWeek, GlobalResources.ThisMonth, GlobalResources.LastMonth);

            return mediaLists;
        }

        public void HandleSelectedMedias(List<GalleryItem> Selected)
        {
            // Only a single selection opens anything; zero or several selected items are ignored
            // here.
            if (Selected.Count == 1)
            {
                if (Selected[0].MediaType == MediaType.File)
                {
                    ShareCopyHelper shareCopyHelper = new ShareCopyHelper();
                    shareCopyHelper.OpenFileItem(Selected[0].Media, string.Empty);
                }
                else
                {
                    CommonFunctions commonFunctions = new CommonFunctions(this);
                    commonFunctions.StartGallery(this, User.Id, Friend.Id, Selected[0], true);
                }
            }
        }

        public override bool OnActionItemClicked(AndroidX.AppCompat.View.ActionMode mode, IMenuItem item)
        {
            switch (item.ItemId)
            {
                case Resource.Id.menu_delete:
                    MessagesHelper msgDelete = new MessagesHelper();
                    List<GalleryItem> MessagesToDelete = GetSelectedMediasFromFragments();
                    if (MessagesToDelete.Count > 0)
                    {
                        // The delete runs only from the OnYes handler, which is attached before
                        // AskDeleteMessages is called.
                        msgDelete.OnYes += async () =>
                        {
                            bool deleted = await ConversationHelper.DeleteMessages(userId, friendId, friend.IsGroup, MessagesToDelete);
                            if (deleted)
                            {
                                RefreshFragments();
                                chatResult.MessageDeleted = true;
                                MessagesHelper.ShowMessagesDeleted(MessagesToDelete.Count);
                            }

                            // The action mode ends after a confirmed delete whether or not the
                            // delete succeeded.
                            mode.Finish();
                        };
                        msgDelete.AskDeleteMessages(MessagesToDelete.Count);
                    }
                    // The item counts as handled even when nothing was selected.
                    return true;
                case Resource.Id.menu_forward:
                    List<GalleryItem> MessagesToForward = GetSelectedMediasFromFragments();
                    if (MessagesToForward.Count > 0)
                    {
                        // Only the items the helper returns as forwardable go on; if none remain,
                        // the selection screen does not start.
                        HashSet<ForwardItem> forwardableMessages = convHelper.GetForwardableMediaMessages(MessagesToForward);
                        if (forwardableMessages.Count > 0)
                        {
                            SelectFunctions selectFunctions = new SelectFunctions();
                            selectFunctions.StartSelect(this, friendId, forwardableMessages);
                        }
                    }

                    return true;
            }

            return false;
        }
    }
}
