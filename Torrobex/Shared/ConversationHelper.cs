/*
 * Prepares, sends, forwards, deletes and formats chat messages and their media files, working
 * between the message and post databases, the peer connection and folders on local storage. An
 * instance made with prepareToSend set to true holds a queue of media to send and the Sent folder
 * path. SendMedias first copies each queued file into that folder under a new name, then sends one
 * message per file and, by default, clears the queue. ForwardItems and the media delete methods
 * build on the same queue, path helpers and GalleryItem conversions. The static members turn
 * stored JSON and tick values into paths, gallery items, quotes and display text.
 */
using Android.Graphics;
using Android.OS;
using Torrobex.Common;
using Torrobex.Communication;
using Torrobex.Data;
using Torrobex.Json;
using Torrobex.Logs;
using Torrobex.Resources.Strings;
using Torrobex.Security;
using Torrobex.UI;
using Java.Lang;

using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Text.Json;
using System.Text.RegularExpressions;
using System.Threading.Tasks;

using static Android.Graphics.BitmapFactory;
using Xamarin.Essentials;

using Exception = System.Exception;

namespace Torrobex.Shared
{
    internal class ConversationHelper
    {
        /// <summary>
        /// Full path of the Sent folder; it stays null when the instance was built without
        /// prepareToSend, and SendMedias returns early while it is blank.
        /// </summary>
        private readonly string sentFolder;
        private readonly string RECORDPREFIX = "pmr_";
        private readonly string AUDIORECORDEXT = ".m4a";
        internal static readonly string FOLDERNAME = "Conversations";
        private static readonly string SENT = "Sent";
        /// <summary>
        /// Markup that HandlePost puts in place of each line break; it also marks an empty post.
        /// </summary>
        private const string EmptyLine = "<br>";
        /// <summary>
        /// What the post editor returns for an empty post; HandlePost turns it into an empty string
        /// so the caller rejects it.
        /// </summary>
        private const string EmptyPost = "<div><br></div>";
        /// <summary>
        /// Character limit passed to CutText when a quoted text message is shortened for display.
        /// </summary>
        private const int MAXQUOTELENGTH = 128;

        /// <summary>
        /// Queue of media waiting to be sent; it is null unless the constructor was called with
        /// prepareToSend set to true.
        /// </summary>
        internal SendMedia MediasToSend { get; }

        internal ConversationHelper()
        {
        }

        internal ConversationHelper(bool prepareToSend)
        {
            // MediasToSend and sentFolder are set only here, so any method that uses them needs
            // this form of construction.
            if (prepareToSend)
            {
                MediasToSend = new SendMedia();
                sentFolder = GetConversationFolder(true);
            }
        }

        #region public static functions

        internal static bool IsMediaMessage(MessageType checkType)
        {
            // Audio counts as media here, but PrepareMediaMessagesAndCheckIsGif does not resolve a
            // path for it.
            return checkType == MessageType.File || checkType == MessageType.Audio || checkType == MessageType.Video || checkType == MessageType.Picture;
        }

        /// <summary>
        /// Replace unicodes: '\uXXXX' with the unicode chars
        /// </summary>
        /// <param name="value"></param>
        /// <returns></returns>
        private string UnescapeUnicode(string value)
        {
            // Null, empty or whitespace input gives an empty string, never null.
            if (string.IsNullOrWhiteSpace(value))
            {
                return string.Empty;
            }

            // Matches a backslash, a 'u' and exactly four hex digits, so a sequence with fewer
            // digits is left as it is.
            Regex regex = new Regex(@"\\u(?<Value>[a-fA-F0-9]{4})", RegexOptions.Compiled);

            string result = regex.Replace(value, m => ((char)int.Parse(m.Groups["Value"].Value, System.Globalization.NumberStyles.HexNumber)).ToString());

            if (!string.IsNullOrWhiteSpace(result))
            {
                // Surrounding double quotes, as left by a JSON string value, are removed after
                // unescaping.
                result = result.Trim('\"');
            }

            return result;
        }

        private string CreateFilenameFromUrl(string url, string extension)
        {
            // The file name is derived from the url through Crypt.HashIt and keeps the given
            // extension.
            return Path.Combine(sentFolder, $"{Crypt.HashIt(url)}{extension}");
        }
        internal static string GetConversationFolder(bool isSender, bool checkDirectory = true)
        {
            string result = string.Empty;

            string sdcard = Globals.AppFolder;
            if (!string.IsNullOrWhiteSpace(sdcard))
            {
                // Received files live in the Conversations folder, sent files in its Sent
                // subfolder.
                result = isSender ? Path.Combine(sdcard, FOLDERNAME, SENT) : Path.Combine(sdcard, FOLDERNAME);

                try
                {
                    // With checkDirectory false the path is only computed; a failure to create the
                    // folder is logged and the path is still returned.
                    if (checkDirectory && !Directory.Exists(result))
                    {
                        Directory.CreateDirectory(result);
                    }
                }
                catch (Exception ex)
                {
                    LogHelper.Error(nameof(GetConversationFolder), ex.Message);
                }
            }

            // Empty when Globals.AppFolder is blank, which makes SendMedias do nothing.
            return result;
        }

        /// <summary>
        /// Saves a new or edited post and sends it to the client once the database save succeeds.
        /// CanClose is set whenever the text is usable, even when nothing was saved, while Saved is
        /// true only after PostsDb.SavePost returns true.
        /// </summary>
        internal async Task<PostResult> HandlePost(string postText, SinglePost post)
        {
            PostResult result = new PostResult();

            // Unicode escapes are resolved before normalizing, so the text compared with the
            // stored post is in its final form.
            postText = UnescapeUnicode(postText);
            postText = HandlePost(postText);
            // Text that is empty after normalizing, including the editor's empty-post markup,
            // shows an error toast and returns a result with neither flag set.
            if (string.IsNullOrWhiteSpace(postText))
            {
                MessagesHelper.ToastPostError();
                return result;
            }

            bool doSave = true;
            long timeStamp = DateTime.UtcNow.Ticks;
            if (post != null)
            {
                // Unchanged text skips the save and the send, but the caller may still close.
                if (post.Post == postText)
                {
                    doSave = false;
                }
                else
                {
                    // An edit updates the text and both times to the same UTC ticks; CreateTime is
                    // kept from the original post.
                    post.Post = postText;
                    post.WriteTime = timeStamp;
                    post.Timestamp = timeStamp;
                }
            }
            else
            {
                // A new post gets the current user's id, one UTC tick value for both times and a
                // dashless GUID as its post id.
                post = new SinglePost
                {
                    Post = postText,
                    Id = Globals.User.Id,
                    Timestamp = timeStamp,
                    CreateTime = timeStamp,
                    PostId = Guid.NewGuid().ToString("N"),
                };
            }

            if (doSave && await PostsDb.SavePost(post))
            {
                MessagesHelper.ShowSaved();
                Globals.Client.SendPost(post);
                result.Saved = true;
            }
            result.CanClose = true;

            return result;
        }

        internal async void CleanSendItems()
        {
            // Only files created by recording are deleted; picked files belong to the user and
            // stay on disk.
            foreach (MessageMediaItem item in MediasToSend)
            {
                if (item.Recorded)
                {
                    try
                    {
                        await Task.Run(() =>
                        {
                            // Each delete runs off the calling thread; a failure is logged and the
                            // loop goes on with the next item.
                            File.Delete(item.Filename);
                        }).ConfigureAwait(false);
                    }
                    catch (Exception ex)
                    {
                        LogHelper.Error(nameof(CleanSendItems), ex.Message);
                    }
                }
            }
        }

        internal void RemoveSendItem(int index)
        {
            // Flag and name are read before RemoveAt, because the entry is gone from the queue
            // after it.
            bool recorded = MediasToSend[index].Recorded;
            string filename = MediasToSend[index].Filename;

            MediasToSend.RemoveAt(index);

            // As in CleanSendItems, only a recorded file is deleted from disk, and a failure only
            // logs.
            if (recorded)
            {
                try
                {
                    File.Delete(filename);
                }
                catch (Exception ex)
                {
                    LogHelper.Error(nameof(RemoveSendItem), ex.Message);
                }
            }
        }

        internal string CreateUriTempFilename(string extension)
        {
            // The prefix and a dashless GUID give a unique temporary name in the Sent folder.
            return Path.Combine(sentFolder, $"{RECORDPREFIX}{Guid.NewGuid():N}{extension}");
        }

        internal string CreateUriTempFilename(string url, string extension)
        {
            return CreateFilenameFromUrl(url, extension);
        }

        internal string CreateAudioRecordFilename()
        {
            // The name comes from local time to the second, for example AMSG_20240101_120000.m4a.
            return Path.Combine(sentFolder, $"AMSG_{DateTime.Now:yyyyMMdd_HHmmss}{AUDIORECORDEXT}");
        }

        internal HashSet<ForwardItem> GetForwardableMediaMessages(List<GalleryItem> messagesToForward)
        {
            HashSet<ForwardItem> result = new HashSet<ForwardItem>();
            foreach (GalleryItem item in messagesToForward)
            {
                // Only media without a lifetime can be forwarded; any nonzero Lifetime excludes
                // the item.
                if (item.Lifetime == 0)
                {
                    result.Add(new ForwardItem
                    {
                        Message = JsonHelper.ConvertToJson(item.Media),
                        Type = MediaHelper.MediaToMessageType(item.MediaType),
                        TimeTicks = item.TimeTicks
                    });
                }
            }

            return result;
        }

        /// <summary>
        /// The checks run in a fixed order: ads, info and calls win over the edit state, so a call
        /// never shows as being edited.
        /// </summary>
        internal ChatShowType GetMessageShowType(DetailChat message, DetailChat editItem)
        {
            if (message.Type == MessageType.Ad)
            {
                return ChatShowType.Ad;
            }
            else if (message.Type == MessageType.Info)
            {
                return ChatShowType.Info;
            }
            else if (message.Type == MessageType.AudioCall || message.Type == MessageType.VideoCall)
            {
                return ChatShowType.Call;
            }
            else if (editItem != null && message.MessageId == editItem.MessageId)
            {
                // A message counts as edited when its MessageId matches the message being edited.
                return ChatShowType.Edit;
            }

            // The bool becomes 0 for a received message and 1 for a sent one, so the first two
            // ChatShowType values must stand for received and sent in that order.
            return (ChatShowType)Convert.ToInt32(message.IsSender);
        }


        internal string GetFileSize(string filename)
        {
            return MediaHelper.GetFileSize(filename);
        }
        internal string GetFileSize(long filesize)
        {
            return MediaHelper.GetFileSize(filesize);
        }

        /// <summary>
        /// Strips HTML in four steps: script and style blocks with their content, then every tag,
        /// then lines holding only whitespace, then &amp;nbsp; entities turned into spaces. For
        /// example "&lt;p&gt;Hi&amp;nbsp;there&lt;/p&gt;" gives "Hi there".
        /// </summary>
        internal string GetPlainTextFromHtml(string htmlString)
        {
            string HtmlPattern = @"<.*?>";
            // Singleline lets the blocks span lines, and the lazy .+? stops each match at the
            // first closing tag.
            Regex styleAndScript = new Regex(@"(\<script(.+?)\</script\>)|(\<style(.+?)\</style\>)", RegexOptions.IgnoreCase | RegexOptions.Singleline);
            htmlString = styleAndScript.Replace(htmlString, string.Empty);
            htmlString = Regex.Replace(htmlString, HtmlPattern, string.Empty);
            // Multiline makes ^ and $ match at each line, so blank lines left after tag removal
            // are dropped.
            htmlString = Regex.Replace(htmlString, @"^\s+$[\r\n]*", "", RegexOptions.Multiline);
            htmlString = htmlString.Replace("&nbsp;", " ");

            if (!string.IsNullOrEmpty(htmlString))
            {
                htmlString = htmlString.Trim();
            }

            return htmlString;
        }

        internal bool IsHtmlContent(string text)
        {
            // Plain, case-sensitive substring checks, so tags written in capitals are not
            // detected.
            return text.Contains("<ol") || text.Contains("<ul") || text.Contains("<img") || text.Contains("<table") || text.Contains("style=") || text.Contains("<iframe");
        }
        /// <summary>
        /// Resolves a stored File, Video or Picture message to its local path and writes that path
        /// into ExtraDatas as a side effect. For pictures it also returns the stored size and
        /// whether the image is a GIF.
        /// </summary>
        internal static MediaInfos PrepareMediaMessagesAndCheckIsGif(DetailChat chatMessage)
        {
            MediaInfos result = new MediaInfos();

            if (chatMessage.Type == MessageType.File || chatMessage.Type == MessageType.Video || chatMessage.Type == MessageType.Picture)
            {
                string conversationFolder = GetConversationFolder(chatMessage.IsSender, true);

                // The message body is the JSON of a MediaItem holding the bare file name.
                MediaItem item = JsonHelper.ConvertToObject<MediaItem>(chatMessage.Message);
                // CombineInFolder gives an empty string when the stored name would point outside
                // the folder.
                chatMessage.ExtraDatas = CombineInFolder(conversationFolder, item.Filename);

                if (chatMessage.Type == MessageType.Picture)
                {
                    result.Width = item.Width;
                    result.Height = item.Height;
                    // The stored Gif flag wins; only when it is null is the file header read to
                    // find the type.
                    result.IsGif = item.Gif ?? ImageFileUIHelper.GetFileImageTypeFromHeader(chatMessage.ExtraDatas) == ImageType.GIF;
                }
            }

            return result;
        }

        /// <summary>
        /// Normalizes editor text: trims it, unescapes quotes and turns every kind of line break
        /// into &lt;br&gt;.
        /// </summary>
        private static string HandlePost(string postText)
        {
            if (!string.IsNullOrWhiteSpace(postText))
            {
                postText = postText.Trim();
                // CRLF is replaced before lone CR and LF, so "a\r\nb" becomes "a<br>b" and not
                // "a<br><br>b".
                postText = postText.Replace("\\\"", "\"").Replace("\r\n", EmptyLine).Replace("\r", EmptyLine).Replace("\n", EmptyLine);

                // After trimming, a post that holds only a line break or the editor's empty block
                // is treated as empty.
                if (postText == EmptyPost || postText == EmptyLine)   // return from Post editor
                {
                    postText = string.Empty;
                }
            }

            return postText;
        }

        /// <summary>
        /// Copies a queued file into the Sent folder under a new GUID name with the original
        /// extension and returns that bare name. An empty string on failure tells SendMedias to
        /// skip the item.
        /// </summary>
        private async Task<string> MoveFileToFolder(MessageMediaItem item, bool canDelete)
        {
            string result = $"{Guid.NewGuid():N}{Path.GetExtension(item.Filename)}";

            string finalName = Path.Combine(sentFolder, result);
            // Copying happens only when the source exists and is not already the target path.
            if (item.Filename != finalName && File.Exists(item.Filename))
            {
                try
                {
                    // File.Create would overwrite as well; the explicit delete just clears any old
                    // file first.
                    if (File.Exists(finalName))
                    {
                        File.Delete(finalName);
                    }

                    using (FileStream sourceStream = File.OpenRead(item.Filename))
                    {
                        using (FileStream destinationStream = File.Create(finalName))
                        {
                            await sourceStream.CopyToAsync(destinationStream).ConfigureAwait(false);
                        }
                    }

                    // The source is removed only if it was recorded by the app and the caller
                    // allows it; ForwardItems passes false so forwarded originals stay.
                    if (item.Recorded && canDelete)
                    {
                        File.Delete(item.Filename);
                    }
                }
                catch (Exception ex)
                {
                    // Any copy error returns an empty name, so the item is dropped from this send.
                    result = string.Empty;
                    LogHelper.Error(nameof(MoveFileToFolder), ex.Message);
                }
            }

            return result;
        }

        /// <summary>
        /// Turns a stored MediaItem JSON body into the full local path for a sent or received file.
        /// </summary>
        private static string GetFilename(string message, bool isSender)
        {
            string conversationFolder = GetConversationFolder(isSender, true);
            MediaItem item = JsonHelper.ConvertToObject<MediaItem>(message);

            return CombineInFolder(conversationFolder, item.Filename);
        }

        /// <summary>
        /// Returns the combined path only when it resolves to a place inside the folder. With
        /// "/data/Conversations" and "../x" the full path leaves the folder and the result is
        /// empty.
        /// </summary>
        private static string CombineInFolder(string folder, string filename)
        {
            string path = Path.Combine(folder, filename);
            // A trailing separator is added so a sibling such as "/data/Conversations2" does not
            // pass the prefix test. An empty folder is taken as the current directory.
            string baseFull = Path.GetFullPath(string.IsNullOrEmpty(folder) ? "." : folder).TrimEnd(Path.DirectorySeparatorChar) + Path.DirectorySeparatorChar;
            string full = Path.GetFullPath(path);

            return full.StartsWith(baseFull, StringComparison.Ordinal) ? path : string.Empty;
        }

        private static void DeletePhysicalFile(GalleryItem itemToDelete)
        {
            try
            {
                // A missing file is no error; other failures are logged and ignored, since the
                // database row is already gone.
                if (File.Exists(itemToDelete.Media.Filename))
                {
                    File.Delete(itemToDelete.Media.Filename);
                }
            }
            catch (Exception ex)
            {
                LogHelper.Error(nameof(DeletePhysicalFile), ex.Message);
            }
        }

        private static bool CanSend(MessageMediaItem itemToSend)
        {
            return true;
        }

        #endregion public

        #region internal public functions

        /// <summary>
        /// Divides by 1024 until the value is below 1024 or TB is reached. 1536 gives "1.5 KB" and
        /// 500 gives "500 B"; more than two decimals are not shown.
        /// </summary>
        internal static string GetReadableFileSize(long filesize)
        {
            int counter = 0;
            double decNumber = filesize;
            string[] suffix = { "B", "KB", "MB", "GB", "TB" };
            // The counter bound keeps the index inside the suffix array, so huge sizes stay in TB.
            while (decNumber >= 1024 && counter < suffix.Length - 1)
            {
                counter++;
                decNumber /= 1024;
            }
            return $"{decNumber:0.##} {suffix[counter]}";
        }
        /// <summary>
        /// Builds the suffix that shows the part number and the shared mark. Count 3, Part 2 and
        /// Forwarded give " (2/3, " plus ChatResources.Shared plus ")"; a single, unforwarded
        /// message gives an empty string.
        /// </summary>
        internal static string GeneratePartsShared(DetailChat message)
        {
            string forwardedAndParts = string.Empty;
            if (message.Count > 1 || message.Forwarded)
            {
                forwardedAndParts += " (";
                if (message.Count > 1)
                {
                    forwardedAndParts += $"{message.Part}/{message.Count}";
                }
                if (message.Count > 1 && message.Forwarded)
                {
                    forwardedAndParts += ", ";
                }
                if (message.Forwarded)
                {
                    forwardedAndParts += ChatResources.Shared;
                }
                forwardedAndParts += ")";
            }

            return forwardedAndParts;
        }

        /// <summary>
        /// Sends every queued media item as its own message. All files are first copied into the
        /// Sent folder, and only then are messages sent in queue order, each with the next part
        /// number. With wait the sends are awaited one by one; otherwise they are started without
        /// waiting.
        /// </summary>
        internal async Task SendMedias(PeerHelper peerHandler, Quote quote, bool canDelete, bool allowShare, int lifetime, bool forwarded, int count, int currentPart, bool clear = true, bool wait = false)
        {
            // Without a Sent folder nothing is copied, sent or cleared, and the queue stays as it
            // was.
            if (string.IsNullOrWhiteSpace(sentFolder))
            {
                return;
            }

            List<SendMediaItem> mediaItemsToSend = new List<SendMediaItem>();
            foreach (MessageMediaItem itemToSend in MediasToSend)
            {
                if (CanSend(itemToSend))
                {
                    string finalFilename = await MoveFileToFolder(itemToSend, canDelete).ConfigureAwait(false);

                    if (!string.IsNullOrWhiteSpace(finalFilename))
                    {
                        SendMediaItem mediaItemToSend = new SendMediaItem
                        {
                            Filename = finalFilename,
                            Type = itemToSend.Type,
                            Length = itemToSend.Length,
                            Original = itemToSend.Original,
                            Recorded = itemToSend.Recorded,
                            Forwarded = itemToSend.Forwarded
                        };
                        if (itemToSend.Type == MessageType.Picture)
                        {
                            // The picture is measured at its copied location; the size and GIF
                            // flag are kept only when both sides are nonzero.
                            MediaInfos info = await ImageFileUIHelper.GetMediasInfo(Path.Combine(sentFolder, finalFilename));
                            if (info.Width != 0 && info.Height != 0)
                            {
                                mediaItemToSend.Gif = info.IsGif;
                                mediaItemToSend.Width = info.Width;
                                mediaItemToSend.Height = info.Height;
                            }
                        }

                        mediaItemsToSend.Add(mediaItemToSend);
                    }
                }
            }

            foreach (SendMediaItem item in mediaItemsToSend)
            {
                if (wait)
                {
                    // The forwarded flag of the whole call or of the single item marks the message
                    // as forwarded.
                    await peerHandler.SendMessageTask(JsonHelper.ConvertToJson(item), item.Type, quote, 0, 0, allowShare, lifetime, count, currentPart, forwarded || item.Forwarded);
                }
                else
                {
                    peerHandler.SendMessage(JsonHelper.ConvertToJson(item), item.Type, quote, 0, 0, allowShare, lifetime, count, currentPart, forwarded || item.Forwarded);
                }
                // Parts rise with each sent item; items dropped during copying do not use a part
                // number.
                currentPart++;
                // Only the first message carries the quote.
                quote = null;
            }

            // The queue is emptied even when some files failed to copy, so those items are
            // dropped, not retried.
            if (clear)
            {
                MediasToSend.Clear();
            }
        }

        /// <summary>
        /// Summarizes delivery or read times: null gives None, every value nonzero gives All, some
        /// nonzero gives Partial, all zero gives None. For example {0, 5} gives Partial and {3, 5}
        /// gives All.
        /// </summary>
        internal static TimeState GetTimeState(SortedSet<long> times)
        {
            TimeState result = TimeState.None;
            bool allTrue = true;
            bool partialTrue = false;
            if (times != null)
            {
                foreach (long t in times)
                {
                    allTrue = allTrue && (t != 0);
                    if (t != 0)
                    {
                        partialTrue = true;
                    }
                }

                // An empty but non-null set leaves allTrue unchanged and so reports All.
                if (allTrue)
                {
                    result = TimeState.All;
                }
                else if (partialTrue)
                {
                    result = TimeState.Partial;
                }
            }

            return result;
        }

        /// <summary>
        /// Formats UTC ticks for display: yesterday as the Yesterday text, today as a short time,
        /// older dates as a date. With showAlwaysTime, yesterday and older dates also show the
        /// time. Zero ticks give an empty string.
        /// </summary>
        internal static string GetLocalTimestamp(long timeTicks, bool showAlwaysTime = false, int timezoneOffset = 0)
        {
            string result = string.Empty;

            if (timeTicks != 0)
            {
                DateTime time = new DateTime(timeTicks);
                // A nonzero offset is taken as hours to subtract instead of the device time zone;
                // an offset of 2 moves 14:00 to 12:00.
                DateTime convertTime = timezoneOffset == 0 ? time.ToLocalTime() : time.AddHours(-timezoneOffset);

                if (showAlwaysTime)
                {
                    // Yesterday is checked against the device date, even when an offset was
                    // applied.
                    if (convertTime.Date == DateTime.Now.AddDays(-1).Date)
                    {
                        result = GlobalResources.Yesterday + " " + convertTime.ToShortTimeString();
                    }
                    else
                    {
                        result = convertTime.Date == DateTime.Now.Date ? convertTime.ToShortTimeString() : convertTime.ToString("g");
                    }
                }
                else
                {
                    if (convertTime.Date == DateTime.Now.AddDays(-1).Date)
                    {
                        result = GlobalResources.Yesterday;
                    }
                    else
                    {
                        result = convertTime.Date == DateTime.Now.Date ? convertTime.ToShortTimeString() : convertTime.ToShortDateString();
                    }
                }
            }

            return result;
        }

        /// <summary>
        /// Builds a gallery item from a chat overview, resolving the file path through the stored
        /// media JSON; the result has no size or other media details.
        /// </summary>
        internal static GalleryItem MediaFromMessage(ChatOverview message)
        {
            GalleryItem result = new GalleryItem
            {
                IsSender = message.IsSender,
                TimeTicks = message.TimeTicks,
                MediaType = MediaHelper.MessageToMediaType(message.Type),
                Media = new MediaItem
                {
                    Filename = GetFilename(message.Message, message.IsSender)
                }
            };

            return result;
        }
        internal static GalleryItem MediaFromMessage(DetailChat message)
        {
            GalleryItem result = new GalleryItem
            {
                IsSender = message.IsSender,
                TimeTicks = message.TimeTicks,
                MediaType = MediaHelper.MessageToMediaType(message.Type)
            };
            // The resolved path is cached in ExtraDatas, so later calls on the same message skip
            // the JSON parse.
            if (string.IsNullOrWhiteSpace(message.ExtraDatas))
            {
                message.ExtraDatas = GetFilename(message.Message, message.IsSender);
            }
            result.Media = new MediaItem
            {
                Filename = message.ExtraDatas
            };

            return result;
        }
        /// <summary>
        /// Wraps a queued media file as a sent gallery item stamped with the current UTC time.
        /// </summary>
        internal static GalleryItem MediaFromMessageMedia(MessageMediaItem message)
        {
            GalleryItem result = new GalleryItem
            {
                IsSender = true,
                TimeTicks = DateTime.UtcNow.Ticks,
                Media = new MediaItem
                {
                    Filename = message.Filename
                },
                MediaType = MediaHelper.MessageToMediaType(message.Type)
            };
            return result;
        }
        /// <summary>
        /// Returns true if at least one item was deleted. The await is placed before the OR, so
        /// every item is processed even after one succeeds.
        /// </summary>
        internal static async Task<bool> DeleteMessages(string userId, string friendId, bool isGroup, List<GalleryItem> messagesToDelete)
        {
            bool result = false;
            foreach (GalleryItem itemToDelete in messagesToDelete)
            {
                result = (await DeleteMediaMessage(userId, friendId, isGroup, itemToDelete).ConfigureAwait(false)) || result;
            }

            // After the loop, group chats left without messages are removed once for this group
            // id.
            if (isGroup)
            {
                await GroupsDb.DeleteEmptyGroups(userId, new List<string> { friendId }, null).ConfigureAwait(false);
            }
            return result;
        }
        /// <summary>
        /// Media messages go through DeleteMediaMessage so their files are removed too; other types
        /// delete only the database row. The result is true if any delete succeeded.
        /// </summary>
        internal static async Task<bool> DeleteMessages(string userId, string friendId, bool isGroup, List<DetailChat> messagesToDelete)
        {
            bool result = false;
            foreach (DetailChat itemToDelete in messagesToDelete)
            {
                if (IsMediaMessage(itemToDelete.Type))
                {
                    GalleryItem media = MediaFromMessage(itemToDelete);
                    result = (await DeleteMediaMessage(userId, friendId, isGroup, media).ConfigureAwait(false)) || result;
                }
                else
                {
                    result = (await MessagesDb.DeleteMessage(userId, friendId, isGroup, itemToDelete.TimeTicks, itemToDelete.Type, itemToDelete.IsSender).ConfigureAwait(false)) || result;
                }
            }

            if (isGroup)
            {
                await GroupsDb.DeleteEmptyGroups(userId, new List<string> { friendId }, null).ConfigureAwait(false);
            }

            return result;
        }
        /// <summary>
        /// Deletes one message from a chat overview, removing its file when it is media, and cleans
        /// up empty groups for group chats.
        /// </summary>
        internal static async Task<bool> DeleteMessage(string userId, string friendId, bool isGroup, ChatOverview message)
        {
            bool result = false;
            if (IsMediaMessage(message.Type))
            {
                GalleryItem item = MediaFromMessage(message);
                result = (await DeleteMediaMessage(userId, friendId, isGroup, item).ConfigureAwait(false)) || result;
            }
            else
            {
                result = (await MessagesDb.DeleteMessage(userId, friendId, isGroup, message.TimeTicks, message.Type, message.IsSender).ConfigureAwait(false)) || result;
            }

            if (isGroup)
            {
                await GroupsDb.DeleteEmptyGroups(userId, new List<string> { friendId }, null).ConfigureAwait(false);
            }

            return result;
        }
        internal static async Task<bool> DeleteMediaMessage(string userId, string friendId, bool isGroup, GalleryItem itemToDelete, bool checkGroup = false)
        {
            // The row is deleted first, and the file is removed only when that delete reports
            // success.
            bool result = await MessagesDb.DeleteMessage(userId, friendId, isGroup, itemToDelete.TimeTicks, MediaHelper.MediaToMessageType(itemToDelete.MediaType), itemToDelete.IsSender).ConfigureAwait(false);
            if (result)
            {
                await Task.Run(() =>
                {
                    DeletePhysicalFile(itemToDelete);
                }).ConfigureAwait(false);
            }

            // checkGroup defaults to false, so callers that loop over many items run the group
            // cleanup only once.
            if (isGroup & checkGroup)
            {
                await GroupsDb.DeleteEmptyGroups(userId, new List<string> { friendId }, null).ConfigureAwait(false);
            }

            return result;
        }

        /// <summary>
        /// Escapes only angle brackets: "a&lt;b&gt;" becomes "a&amp;lt;b&amp;gt;". Ampersands and
        /// quotes are left as they are.
        /// </summary>
        internal static string EncodeHTMLTags(string value)
        {
            if (!string.IsNullOrWhiteSpace(value))
            {
                return value.Replace("<", "&lt;").Replace(">", "&gt;");
            }
            return value;
        }

        internal static string RemoveHTMLTags(string value)
        {
            // Removes anything from '<' to the next '>', without the script and style handling of
            // GetPlainTextFromHtml.
            Regex regex = new Regex(@"\<[^\>]*\>");

            return regex.Replace(value, string.Empty);
        }

        /// <summary>
        /// Parses a text message from JSON. An unparsable body or empty text gives "Error", so
        /// callers always get a TextMessage with text.
        /// </summary>
        internal static TextMessage GetMessage(string text, bool replaceHtml = true)
        {
            TextMessage message = JsonHelper.ConvertToObject<TextMessage>(text);
            if (message == null)
            {
                message = new TextMessage { Text = "Error" };
            }
            else if (string.IsNullOrWhiteSpace(message.Text))
            {
                message.Text = "Error";
            }
            else if (replaceHtml)
            {
                // Undoes the bracket escaping of EncodeHTMLTags; GetQuoteDatas relies on this for
                // quoted text.
                message.Text = message.Text.Replace("&lt;", "<").Replace("&gt;", ">");
            }

            return message;
        }

        /// <summary>
        /// Deletes whole chats with all their media files and returns the database result.
        /// </summary>
        internal static async Task<bool> DeleteChats(string userId, List<ShortProfile> friends, bool deleteCalls = true)
        {
            bool result = false;

            await Task.Run(async () =>
            {
                // Media lists are read before the chat rows are deleted, because the file names
                // can no longer be looked up afterwards.
                Dictionary<string, List<GalleryItem>> mediaMessages = new Dictionary<string, List<GalleryItem>>();
                foreach (ShortProfile friend in friends)
                {
                    // Skips repeated friend ids, which would otherwise make Dictionary.Add throw.
                    if (!mediaMessages.ContainsKey(friend.Id))
                    {
                        mediaMessages.Add(friend.Id, await MessagesDb.GetMediaMessages(userId, friend.Id, friend.IsGroup, true, true, true).ConfigureAwait(false));
                    }
                }

                result = await MessagesDb.DeleteChats(userId, friends, deleteCalls).ConfigureAwait(false);
                // Files are deleted only when the database reports the chats as deleted, so a
                // failed delete keeps every file.
                if (result)
                {
                    foreach (ShortProfile friend in friends)
                    {
                        foreach (GalleryItem itemToDelete in mediaMessages[friend.Id])
                        {
                            DeletePhysicalFile(itemToDelete);
                        }
                    }
                }
            }).ConfigureAwait(false);

            return result;
        }
        /// <summary>
        /// Returns the media of a chat whose files still exist on disk, together with the index of
        /// selectedItem in that filtered list. The index is 0 when selectedItem is null or not
        /// found, and the last match wins if several fit.
        /// </summary>
        internal static async Task<(List<GalleryItem>, int)> GetMediaMessages(string userId, string friendId, bool isGroup, GalleryItem selectedItem, bool withFiles, bool withAudio, bool withVideo)
        {
            (List<GalleryItem>, int) result = (new List<GalleryItem>(), 0);

            List<GalleryItem> chatMessages = await MessagesDb.GetMediaMessages(userId, friendId, isGroup, withFiles, withAudio, withVideo).ConfigureAwait(false);

            for (int i = 0; i < chatMessages.Count; i++)
            {
                // There is a chance, that the file has been deleted, expecially the image. In this case do not show it as an item.
                try
                {
                    if (File.Exists(chatMessages[i].Media.Filename))
                    {
                        result.Item1.Add(chatMessages[i]);
                    }
                }
                catch (Exception ex)
                {
                    LogHelper.Error(nameof(GetMediaMessages), ex.Message);
                }
            }

            int index = 0;
            if (selectedItem != null)
            {
                foreach (GalleryItem item in result.Item1)
                {
                    // A match needs type, direction, ticks and file name to agree, since the item
                    // may come from a different list instance.
                    if (item.MediaType == selectedItem.MediaType && item.IsSender == selectedItem.IsSender && item.TimeTicks == selectedItem.TimeTicks && item.Media.Filename == selectedItem.Media.Filename)
                    {
                        result.Item2 = index;
                    }
                    index++;
                }
            }

            return result;
        }

        /// <summary>
        /// Forwards items oldest first. Non-media items are sent directly, while each media item is
        /// queued and sent on its own through SendMedias, which empties the queue each time.
        /// canDelete is false, so the source files stay.
        /// </summary>
        internal async Task ForwardItems(PeerHelper peerHandler, HashSet<ForwardItem> itemsToForward, int count, int currentPart, bool forwarded)
        {
            if (itemsToForward != null)
            {
                IEnumerable<ForwardItem> msgToForward = itemsToForward.OrderBy(i => i.TimeTicks);
                foreach (ForwardItem itemToForward in msgToForward)
                {
                    if (!IsMediaMessage(itemToForward.Type))
                    {
                        peerHandler.SendMessage(itemToForward.Message, itemToForward.Type, null, 0, 0, true, 0, count, currentPart, forwarded);
                    }
                    else
                    {
                        MediaItem mediaItem = JsonHelper.ConvertToObject<MediaItem>(itemToForward.Message);

                        MediasToSend.Add(new MessageMediaItem
                        {
                            Length = mediaItem.Length,
                            Type = itemToForward.Type,
                            Filename = mediaItem.Filename,
                            Original = mediaItem.Original,
                            Recorded = mediaItem.Recorded,
                        });

                        // currentPart is passed by value, so the part increments inside SendMedias
                        // do not reach this loop, which counts one part per forwarded item.
                        await SendMedias(peerHandler, null, false, true, 0, forwarded, count, currentPart).ConfigureAwait(false);
                    }
                    currentPart++;
                }
            }
        }
        /// <summary>
        /// Collects forwardable messages. Own messages can always be forwarded; received ones only
        /// when shareable and without a lifetime. Calls and info messages never can.
        /// hasForbiddenMessages reports received messages that were left out for sharing or
        /// lifetime reasons.
        /// </summary>
        internal static HashSet<ForwardItem> GetForwardableMessages(List<DetailChat> messagesToForward, out bool hasForbiddenMessages)
        {
            hasForbiddenMessages = false;
            HashSet<ForwardItem> result = new HashSet<ForwardItem>();

            foreach (DetailChat item in messagesToForward)
            {
                string messageForward = item.Message;

                if (!item.AllowShare || item.Lifetime != 0)
                {
                    if (!item.IsSender)
                    {
                        hasForbiddenMessages = true;
                    }
                }

                bool itemCanForward = ((item.AllowShare && item.Lifetime == 0) || item.IsSender) && item.Type != MessageType.AudioCall && item.Type != MessageType.VideoCall && item.Type != MessageType.Info;
                if (itemCanForward && IsMediaMessage(item.Type))
                {
                    MediaItem mediaItem = JsonHelper.ConvertToObject<MediaItem>(item.Message);
                    // The bare stored name is replaced by the resolved local path in ExtraDatas,
                    // so SendMedias can copy the file from where it lives. Without that path the
                    // copy is skipped.
                    mediaItem.Filename = item.ExtraDatas;
                    messageForward = JsonHelper.ConvertToJson(mediaItem);
                }

                if (itemCanForward)
                {
                    result.Add(new ForwardItem
                    {
                        Message = messageForward,
                        Type = item.Type,
                        TimeTicks = item.TimeTicks
                    });
                }
            }

            return result;
        }

        /// <summary>
        /// Loads all media of a chat and sorts it into file, video, picture and audio lists,
        /// grouped by the period labels MediaSort builds from the three given texts. The
        /// selected-item index from GetMediaMessages is not used here.
        /// </summary>
        internal static Task<MediaLists> GetSortedMediaMessages(string userId, string friendId, bool isGroup, GalleryItem selectedItem, string thisWeek, string thisMonth, string lastMonth)
        {
            return Task.Run(async () =>
            {
                MediaLists result = new MediaLists();
                (List<GalleryItem> datas, int lastMonthIndex) = await GetMediaMessages(userId, friendId, isGroup, selectedItem, true, true, true).ConfigureAwait(false);

                // Each media type keeps its own running counter, passed by ref so
                // MediaSort.AddMediaToList can advance it.
                int indexF = 0;
                int indexA = 0;
                int indexV = 0;
                int indexP = 0;

                MediaSort mediaSort = new MediaSort(thisWeek, thisMonth, lastMonth);

                foreach (GalleryItem message in datas)
                {
                    string sortItem = mediaSort.GetSortString(message.TimeTicks);
                    switch (message.MediaType)
                    {
                        case MediaType.File:
                            MediaSort.AddMediaToList(result.Files, sortItem, message, ref indexF);
                            break;
                        case MediaType.Video:
                            MediaSort.AddMediaToList(result.Videos, sortItem, message, ref indexV);
                            break;
                        case MediaType.Image:
                            MediaSort.AddMediaToList(result.Pictures, sortItem, message, ref indexP);
                            break;
                        case MediaType.Audio:
                            MediaSort.AddMediaToList(result.Audios, sortItem, message, ref indexA);
                            break;
                    }
                }

                return result;
            });
        }

        /// <summary>
        /// Joins the formatted nonzero times with newLine and counts them. {0, t1, t2} gives two
        /// lines and count 2; with no nonzero time the text is "-" and count is 1, so a caller
        /// sizing by count still gets one line.
        /// </summary>
        internal static string GetTickText(SortedSet<long> ticks, string newLine, out int count)
        {
            count = 0;
            string tickText = string.Empty;

            foreach (long time in ticks)
            {
                if (time != 0)
                {
                    count++;
                    if (!string.IsNullOrWhiteSpace(tickText))
                    {
                        tickText += newLine;
                    }
                    tickText += GetLocalTimestamp(time, true);
                }
            }

            if (string.IsNullOrWhiteSpace(tickText))
            {
                count = 1;
                tickText = "-";
            }

            return tickText;
        }
        internal static string GetGroupTickText(List<Data.ObjectReader.ChatTimes> timesList, bool sent, string newLine, out int count)
        {
            count = 0;
            string tickText = string.Empty;

            long time;
            // Sorted by the chosen column, so zeros come first but are then skipped.
            List<Data.ObjectReader.ChatTimes> tmpList = timesList.OrderBy(t => sent ? t.Sent : t.Readed).ToList();
            foreach (Data.ObjectReader.ChatTimes chatTime in tmpList)
            {
                time = sent ? chatTime.Sent : chatTime.Readed;
                if (time != 0)
                {
                    count++;

                    if (!string.IsNullOrWhiteSpace(tickText))
                    {
                        tickText += newLine;
                    }

                    // Each line is the member name, a colon and the time, with yesterday and the
                    // time shown as GetLocalTimestamp formats them.
                    tickText += chatTime.Name + ": " + GetLocalTimestamp(time, true);
                }
            }

            if (string.IsNullOrWhiteSpace(tickText))
            {
                count = 1;
                tickText = "-";
            }

            return tickText;
        }

        /// <summary>
        /// Copies the quoted message's fields into a Quote. Id is the user id for own messages and
        /// the friend id otherwise. Only pictures get an image, loaded from the path resolved in
        /// the sender or received folder.
        /// </summary>
        internal static async Task<Quote> CreateQuote(DetailChat message)
        {
            Quote result = new Quote { Type = message.Type, Message = message.Message, IsSender = message.IsSender, TimeTicks = message.TimeTicks, Id = message.IsSender ? message.Users.UserId : message.Users.FriendId };
            if (message.Type == MessageType.Picture)
            {
                MediaItem item = JsonHelper.ConvertToObject<MediaItem>(message.Message);

                string imageFilename = item.Filename;
                string conversationFolder = GetConversationFolder(message.IsSender, true);
                imageFilename = CombineInFolder(conversationFolder, imageFilename);

                result.Image = await ImageFileUIHelper.GetQuoteImage(imageFilename);
            }

            return result;
        }

        /// <summary>
        /// Keeps whole words while they fit and adds "..." when the text reaches maxLength. Each
        /// kept word is preceded by a space, so "hello world again" with 10 gives " hello...".
        /// Whitespace-only input gives an empty string.
        /// </summary>
        internal static string CutText(string message, int maxLength)
        {
            string cut = string.Empty;

            if (!string.IsNullOrWhiteSpace(message))
            {
                if (message.Length < maxLength)
                {
                    cut = message;
                }
                else
                {
                    string[] tmpParts = message.Split(' ');
                    foreach (string part in tmpParts)
                    {
                        if (!string.IsNullOrWhiteSpace(part))
                        {
                            if (cut.Length + part.Length >= maxLength)
                            {
                                break;
                            }
                            cut += " " + part;
                        }
                    }

                    // If even the first word is too long, the word is never added, so cut stays
                    // empty and the result is just "...".
                    if (cut.Length > maxLength)
                    {
                        cut = cut.Substring(0, maxLength);
                    }

                    cut += "...";
                }
            }

            return cut;
        }

        /// <summary>
        /// Builds the quote header and preview text. The name is followed by the quote time, and
        /// the text depends on the type: location name and address, file name, a media label, or
        /// shortened text. A null quote gives empty QuoteDatas.
        /// </summary>
        internal static QuoteDatas GetQuoteDatas(Quote quote, string name)
        {
            QuoteDatas result = new QuoteDatas();

            if (quote != null)
            {
                result.Name = name;
                result.Name += ", " + GetLocalTimestamp(quote.TimeTicks, true);

                switch (quote.Type)
                {
                    case MessageType.Location:
                        GeoLocation geoLocation = JsonHelper.ConvertToObject<GeoLocation>(quote.Message);
                        if (geoLocation != null)
                        {
                            result.Text = $"{GlobalResources.Location}: {geoLocation.Name}";
                            // The address is added only when it differs from the place name, so
                            // the same value is not shown twice.
                            if (geoLocation.Name != geoLocation.Address)
                            {
                                result.Text += $", {geoLocation.Address}";
                            }
                        }
                        break;
                    case MessageType.File:
                        MediaItem mediaItem = JsonHelper.ConvertToObject<MediaItem>(quote.Message);
                        if (mediaItem != null)
                        {
                            result.Text += $"{GlobalResources.File}: {mediaItem.Original}";
                        }
                        break;
                    case MessageType.Picture:
                        result.Text += "- " + GlobalResources.Image + " -";
                        break;
                    case MessageType.Video:
                        result.Text += "- " + GlobalResources.Video + " -";
                        break;
                    case MessageType.Audio:
                        result.Text += "- " + GlobalResources.Audio + " -";
                        break;
                    case MessageType.Text:
                        // Text quotes are parsed from JSON with the brackets unescaped before
                        // cutting; other unknown types are cut from the raw message body.
                        TextMessage textMessage = GetMessage(quote.Message, true);
                        result.Text += CutText(textMessage.Text, MAXQUOTELENGTH);
                        break;
                    default:
                        result.Text += CutText(quote.Message, MAXQUOTELENGTH);
                        break;
                }
            }

            return result;
        }

        #endregion internal public
    }
}
