/*
 * Turns picked or shared content and local files into entries in the conversation's send list. A
 * URI is copied into a temp file named by the conversation helper, then AppendToList queues it
 * unless the copy failed, the file is already queued with the same type, or the list is full. The
 * showMaxMessage flag is passed into and returned from each call, so when several items are added
 * the caller learns whether any was refused for the limit. HandleMediasToSend reads the three ways
 * an intent can carry media.
 */
using System;
using System.Threading.Tasks;

using Android.Content;
using Android.Net;

using Torrobex.Communication;
using Torrobex.Shared;
using Torrobex.Common;
using Torrobex.Logs;

using Uri = Android.Net.Uri;

namespace Torrobex.UI
{
	internal class MediaQueue
	{
    private readonly Context context;
    private readonly ImageFileUIHelper ifUIHelper;
    private readonly ConversationHelper convHelper;

		/// <summary>
		/// Returns empty unless the path has no extension and the MIME type gave one; e.g. "IMG_1"
		/// with "jpg" gives "IMG_1.jpg". Empty lets AppendToList fall back to a file name.
		/// </summary>
		private string GetOriginalFilename(Uri uri, string fileExt)
		{
			string result = string.Empty;

			string filename = ifUIHelper.GetRealPathFromUri(uri);
			string fileTitle = System.IO.Path.GetFileName(filename);
			string fileType = System.IO.Path.GetExtension(fileTitle);
			if (string.IsNullOrWhiteSpace(fileType) && string.IsNullOrWhiteSpace(fileExt) == false)
			{
				result = fileTitle + "." + fileExt;
			}

			return result;
		}

		private bool AppendToList(string original, string resolvedFilename, string origFilename, 
			MessageType uriMediaType, bool isRecorded, bool showMaxMessage, bool forwarded)
		{
			// Items are skipped silently when the copy failed (empty name), the same file and type
			// is already queued, or the file is missing.
			if (string.IsNullOrWhiteSpace(origFilename) == false && convHelper.MediasToSend.Contains
				(origFilename, uriMediaType) == false && System.IO.File.Exists(origFilename))
			{
				// At the limit the item is refused and the flag set; the flag is never cleared
				// here, only passed back.
				if (convHelper.MediasToSend.Count == ConvConsts.MAXCHATIMAGESTOSEND)
				{
					showMaxMessage = true;
				}
				else
				{
					if (string.IsNullOrWhiteSpace(original))
					{
						// Without an original name, the resolved path's name is shown, else the
						// temp file's name.
						original = System.IO.Path.GetFileName(string.IsNullOrWhiteSpace(resolvedFilename) ? origFilename : resolvedFilename);
					}
					// Only audio gets a measured duration; other types store 0.
					int actDuration = uriMediaType == MessageType.Audio ? ifUIHelper.GetAudioVideoDuration(origFilename) : 0;
					convHelper.MediasToSend.Add(new MessageMediaItem { Type = uriMediaType,
						Original = original, Length = actDuration, Recorded = isRecorded,
						Forwarded = forwarded, Filename = origFilename});
				}
			}
			return showMaxMessage;
		}


		internal MediaQueue(Context context, ConversationHelper convHelper, ImageFileUIHelper ifUIHelper)
		{
			this.context = context;
			this.ifUIHelper = ifUIHelper;
			this.convHelper = convHelper;
		}

		internal async Task<bool> AddUriToMedias(Uri uri, string original, MessageType uriMediaType,
			bool isRecorded, bool showMaxMessage, bool forwarded)
		{
			string resolvedFilename = ifUIHelper.GetRealPathFromUri(uri);
			// The temp file's extension comes from the original name, else the resolved path, else
			// the URI text; e.g. an original of "a.mp3" gives a ".mp3" temp file.
			string origFilename = convHelper.CreateUriTempFilename(System.IO.Path.GetExtension(string.IsNullOrWhiteSpace(original)
				? (string.IsNullOrWhiteSpace(resolvedFilename) ? uri.ToString() : resolvedFilename) : original));
			// The content is copied so the queued item points to a local file; any error clears
			// the name so AppendToList skips it, and is only logged.
			try
			{
				using System.IO.Stream uriSrc = context.ContentResolver.OpenInputStream(uri);
				using System.IO.FileStream uriDest = System.IO.File.Create(origFilename);
				await uriSrc.CopyToAsync(uriDest);
			}
			catch (Exception e)
			{
				origFilename = string.Empty;
				LogHelper.Debug("AddUriToMedias", e.Message);
			}
			return AppendToList(original, resolvedFilename, origFilename, uriMediaType, isRecorded, showMaxMessage, forwarded);
		}

		internal async Task<bool> AddUriToMedias(string uriOrFilename, string original, MessageType uriMediaType,
			bool isURI, bool isRecorded, bool showMaxMessage, bool forwarded = false)
		{
			// A plain file name is queued as is, with no copy and no resolved path.
			string origFilename = isURI ? string.Empty : uriOrFilename;
			string resolvedFilename = string.Empty;
			
			if (isURI)
			{
				// The URI string is decoded before parsing, both here and when opening the stream.
				resolvedFilename = ifUIHelper.GetRealPathFromUri(Uri.Parse(Uri.Decode(uriOrFilename)));
				origFilename = convHelper.CreateUriTempFilename(System.IO.Path.GetExtension(string.IsNullOrWhiteSpace(original)
					? (string.IsNullOrWhiteSpace(resolvedFilename) ? uriOrFilename : resolvedFilename) : original));
				try
				{
					using System.IO.Stream uriSrc = context.ContentResolver.OpenInputStream(Uri.Parse(Uri.Decode(uriOrFilename)));
					using System.IO.FileStream uriDest = System.IO.File.Create(origFilename);
					await uriSrc.CopyToAsync(uriDest);
				}
				catch (Exception e)
				{
					origFilename = string.Empty;
					LogHelper.Debug("AddUriToMedias", e.Message);
				}
			}
			return AppendToList(original, resolvedFilename, origFilename, uriMediaType, isRecorded, showMaxMessage, forwarded);
		}

		internal async Task<bool> HandleMediasToSend(Intent mediaData)
		{
			bool showMaxMessage = false;

			// First extension known for the intent's MIME type; a null type is treated as empty.
			string fileExt = System.Linq.Enumerable.FirstOrDefault(MimeTypes.GetMimeTypeExtensions(mediaData.Type ?? string.Empty));
			if (mediaData.Data != null)
			{ // single file selected
				MessageType uriMediaType = ifUIHelper.GetMediaType(mediaData.Type);
				string original = GetOriginalFilename(mediaData.Data, fileExt);
				// Items from intents are always queued as not recorded and forwarded.
				showMaxMessage = await AddUriToMedias(mediaData.Data, original, uriMediaType, false, showMaxMessage, true);
			}
			else if (mediaData.ClipData != null)
			{ // multiple files selected
				for (int i = 0; i < mediaData.ClipData.ItemCount; i++)
				{
					ClipData.Item item = mediaData.ClipData.GetItemAt(i);
					if (item != null && item.Uri != null)
					{
						string original = GetOriginalFilename(item.Uri, fileExt);
						// For multiple-send intents each item's MIME type comes from the content
						// resolver; otherwise the intent's type applies to every item.
						MessageType uriMediaType = ifUIHelper.GetMediaType(mediaData.Action == Intent.ActionSendMultiple ? context.ContentResolver.GetType(item.Uri) : mediaData.Type);
						showMaxMessage = await AddUriToMedias(item.Uri, original, uriMediaType, false, showMaxMessage, true);
					}
				}
			}
			else if (mediaData.Extras != null && mediaData.Extras.ContainsKey(Intent.ExtraStream))
			{
				Java.Lang.Object mediaExtra = mediaData.Extras.Get(Intent.ExtraStream);
				if (mediaExtra is Uri media)
				{
					MessageType uriMediaType = ifUIHelper.GetMediaType(mediaData.Type);
					string original = GetOriginalFilename(media, fileExt);
					showMaxMessage = await AddUriToMedias(media, original, uriMediaType, false, showMaxMessage, true);
				}
			}
			return showMaxMessage;
		}

	}
}
