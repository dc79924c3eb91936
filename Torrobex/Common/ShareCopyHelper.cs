/*
 * Copies, opens or shares a single chat entry. Text entries go through
 * ConversationHelper.GetMessage and are handled as plain text. Media entries store JSON describing
 * a MediaItem. Their file is located by combining the conversation folder, chosen by IsSender,
 * with the item's Filename. That file is exposed to other apps as a FileProvider content URI under
 * the authority held in the fileprovider string resource. IsAllowedItem accepts exactly the five
 * types that ShareChatItem has a MIME type for.
 */
using AndroidX.Core.App;
using AndroidX.Core.Content;
using Android.App;
using Android.Content;
using Android.Content.PM;
using Torrobex.Communication;
using Torrobex.Json;
using Torrobex.Shared;
using Torrobex.UI;
using Xamarin.Essentials;
using System.IO;
using Torrobex.Resources.Strings;


namespace Torrobex.Common
{
    internal class ShareCopyHelper
    {
        internal void CopyChatItem(Activity activity, DetailChat item)
        {
            ClipData clip;
            // Text goes to the clipboard as plain text. Any other type is placed there as a
            // content URI, not as file contents.
            if (item.Type == MessageType.Text)
            {
                TextMessage message = ConversationHelper.GetMessage(item.Message, true);
                clip = ClipData.NewPlainText("Text", message.Text);
            }
            else
            {
                string filePath = ConversationHelper.GetConversationFolder(item.IsSender, true);
                MediaItem mediaItem = JsonHelper.ConvertToObject<MediaItem>(item.Message);
                var fileLocalPath = new Java.IO.File(System.IO.Path.Combine(filePath, mediaItem.Filename));
                Android.Net.Uri uri = FileProvider.GetUriForFile(activity, activity.GetString(Resource.String.fileprovider), fileLocalPath);
                clip = ClipData.NewRawUri("Url", uri);
            }
            if (clip != null)
            {
                // Setting PrimaryClip replaces whatever was on the clipboard before the toast
                // confirms the copy.
                ClipboardManager clipboard = (ClipboardManager)activity.GetSystemService(Context.ClipboardService);
                clipboard.PrimaryClip = clip;
                MessagesHelper.ToastCopied();
            }
        }

        /// <summary>
        /// async void, so the caller is not able to await completion or catch failures from
        /// opening. A missing file makes the call do nothing.
        /// </summary>
        internal async void OpenFileItem(MediaItem fileItem, string fileFolder)
        {
            string fileTemp = System.IO.Path.Combine(fileFolder, fileItem.Filename);
            if (System.IO.File.Exists(fileTemp))
            {
                await Launcher.OpenAsync(new Xamarin.Essentials.OpenFileRequest
                {
                    File = new ReadOnlyFile(fileTemp)
                });
            }
        }

        internal void ShareChatItem(Activity activity, DetailChat item)
        {
            MediaItem mediaItem = null;
            string mime = string.Empty;
            // Picture, video and audio use wildcard types. File derives its type from the item's
            // Original name. Any other type leaves mime empty and nothing is shared.
            switch (item.Type)
            {
                case MessageType.Text:
                    mime = "text/plain";
                    break;

                case MessageType.Picture:
                    mime = "image/*";
                    break;

                case MessageType.Video:
                    mime = "video/*";
                    break;

                case MessageType.Audio:
                    mime = "audio/*";
                    break;

                case MessageType.File:
                    // The MediaItem parsed here is reused below, so File entries are deserialized
                    // only once.
                    mediaItem = JsonHelper.ConvertToObject<MediaItem>(item.Message);
                    mime = MimeTypes.GetMimeType(mediaItem.Original);
                    break;
            }

            // Also stops the share when MimeTypes returns a blank type for a File entry.
            if (!string.IsNullOrWhiteSpace(mime))
            {
                ShareCompat.IntentBuilder builder = new ShareCompat.IntentBuilder(activity)
                              .SetType(mime)
                              .SetChooserTitle(GlobalResources.ShareWith);

                if (item.Type == MessageType.Text)
                {
                    TextMessage message = ConversationHelper.GetMessage(item.Message, true);
                    builder.SetText(message.Text);
                }
                else
                {
                    string filePath = ConversationHelper.GetConversationFolder(item.IsSender, true);
                    // Only picture, video and audio entries still need parsing at this point.
                    if (mediaItem == null)
                    {
                        mediaItem = JsonHelper.ConvertToObject<MediaItem>(item.Message);
                    }
                    var fileLocalPath = new Java.IO.File(System.IO.Path.Combine(filePath, mediaItem.Filename));
                    Android.Net.Uri uri = FileProvider.GetUriForFile(activity, activity.GetString(Resource.String.fileprovider), fileLocalPath);
                    builder.SetStream(uri);
                }

                // GrantReadUriPermission lets the chosen app read the content URI; NewDocument
                // opens the chooser as its own document task.
                Intent it = builder.CreateChooserIntent()
                               .AddFlags(ActivityFlags.NewDocument)
                               .AddFlags(ActivityFlags.GrantReadUriPermission);

                activity.StartActivity(it);
            }
        }

        /// <summary>
        /// Accepts the same five types that ShareChatItem maps to a MIME type.
        /// </summary>
        internal static bool IsAllowedItem(DetailChat item)
        {
            return item.Type == MessageType.Text || item.Type == MessageType.Picture || item.Type == MessageType.Video || item.Type == MessageType.Audio || item.Type == MessageType.File;
        }
    }
}
