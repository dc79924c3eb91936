/*
 * Binds a list of chat items to RecyclerView rows of three kinds: call entries, system info
 * entries and message bubbles for text, links, pictures, GIFs, video, audio, files, locations and
 * announcements. GetItemViewType stores a ChatShowType as the view type, OnCreateViewHolder maps
 * it back to a layout and holder, and OnBindViewHolder hands the row to HandleCallViews,
 * HandleInfoViews or HandleMessageViews. A message row is either rebuilt in full or, when one JSON
 * payload carries a refresh mode, only has its lifetime or progress updated. All audio rows share
 * the single player field, tracked by currentPlaying and playerPaused. The nested click listeners
 * keep a message id and look up its current index when tapped.
 */
using System.Collections.Generic;
using System.Globalization;
using System.Threading.Tasks;
using Android.App;
using Android.Content;
using Android.Graphics;
using Android.Media;
using Android.Text.Util;
using Android.Views;
using AndroidX.AppCompat.Widget;
using AndroidX.Core.Content;
using AndroidX.Fragment.App;
using AndroidX.RecyclerView.Widget;
using Torrobex.Common;
using Torrobex.Communication;
using Torrobex.Json;
using Torrobex.Logs;
using Torrobex.Resources.Strings;
using Torrobex.Shared;
using Com.Elretia.Iconics.Typeface;
using FFImageLoading;
using FFImageLoading.Transformations;
using Com.Felipecsl.Gifimageview.Library;
using Java.Lang;
using Java.Lang.Reflect;
using Environment = System.Environment;
using File = System.IO.File;
using FileInfo = Java.IO.File;
using FrameLayout = Android.Widget.FrameLayout;
using ImageView = Android.Widget.ImageView;
using LinearLayout = Android.Widget.LinearLayout;
using Path = System.IO.Path;
using TextView = Android.Widget.TextView;

namespace Torrobex.UI
{
	/// <summary>
	/// Chat list adapter. Decoded bitmaps go into imageCache and stay there until CleanAdapter
	/// disposes them, and selectedItems holds the positions chosen in multi-select mode.
	/// </summary>
	internal class MessagesAdapter : CommListAdapter, ISrollAdapter
	{
		/// <summary>
		/// The one MediaPlayer for every audio row. StartPlaying creates it, and StartPlaying or
		/// FreePlayer releases it. A row's MicroPlayer only receives it while that row is current
		/// and not paused.
		/// </summary>
		private MediaPlayer? player;
		/// <summary>
		/// Index in Messages of the row that owns player, or -1 when no row does. PlayerCompletion
		/// resets it to -1 but keeps the player object, so the next StartPlaying releases that
		/// player.
		/// </summary>
		private int currentPlaying = -1;
		/// <summary>
		/// Set by PausePlaying and cleared by StartPlaying. While it is true, binding hands null to
		/// the current row's MicroPlayer.
		/// </summary>
		private bool playerPaused;
		/// <summary>
		/// Bounding box in pixels for pictures, GIFs and the map WebView. CalculateDimensions sets
		/// it, and newHeight is always three quarters of newWidth.
		/// </summary>
		private int newWidth;
		private int newHeight;

		// Additional CultureInfo to format doubles in webview
		private CultureInfo? locationCult;

		// Additional constants
		private readonly int picPaddingDP;
		/// <summary>
		/// Like the other padding and margin fields below, this is a pixel value converted from dp
		/// once in the constructor, so it follows the device density.
		/// </summary>
		private readonly int textPaddingDP;
		private readonly int filePaddingDP;
		private readonly int quotePaddingDP;
		private readonly int playerPaddingDP;
		private readonly int timestampZeroDP;
		private readonly int textTBPaddingDP;
		private readonly int textLRPaddingDP;
		/// <summary>
		/// Icon size for the audio or file preview drawn in an announcement bubble.
		/// </summary>
		private readonly int audioPreviewSize;
		private readonly int layoutPaddingTBDP;
		private readonly int layoutPaddingLRDP;
		/// <summary>
		/// Wide indent on the side of a bubble where the profile picture is shown. timestampZeroDP
		/// is used on the other side.
		/// </summary>
		private readonly int timestampMarginDP;

		// Additional constant logging object
		private const string TAG = nameof(MessagesAdapter);
		/// <summary>
		/// Host of the list. When its ActionMode is non-null, a multi-select session is running,
		/// and playback and most click handlers do nothing.
		/// </summary>
		private readonly IMultiSelectAdapter adapter;
		private readonly int audioFilePreviewPaddingDP;

		public bool HasElementsInDb { get; set; } = true;

		/// <summary>
		/// The base class receives the host activity. Messages starts empty and is filled by the
		/// caller.
		/// </summary>
		internal MessagesAdapter(IMultiSelectAdapter adapter) : base(adapter.ActionActivity)
		{
			this.adapter = adapter;
			Messages = new List<ILifetimeItem>();
			// Reads the orientation at creation so the picture bounds match the current screen
			// before the first bind.
			CalculateDimensions(activity!.Resources!.Configuration!.Orientation);
			picPaddingDP = ifUIHelper.DPToPixel(4);
			filePaddingDP = ifUIHelper.DPToPixel(6);
			textPaddingDP = ifUIHelper.DPToPixel(6);
			quotePaddingDP = ifUIHelper.DPToPixel(4);
			timestampZeroDP = ifUIHelper.DPToPixel(4);
			textTBPaddingDP = ifUIHelper.DPToPixel(6);
			playerPaddingDP = ifUIHelper.DPToPixel(20);
			textLRPaddingDP = ifUIHelper.DPToPixel(30);
			audioPreviewSize = ifUIHelper.DPToPixel(60);
			layoutPaddingTBDP = ifUIHelper.DPToPixel(4);
			layoutPaddingLRDP = ifUIHelper.DPToPixel(16);
			timestampMarginDP = ifUIHelper.DPToPixel(34);
			audioFilePreviewPaddingDP = ifUIHelper.DPToPixel(16);
		}

		/// <summary>
		/// Maps a ChatShowType to its layout resource. Any other value yields 0.
		/// </summary>
		private int GetLayoutResourceId(ChatShowType howToShow)
		{
			int resource;

			switch (howToShow)
			{
				case ChatShowType.Call:
					resource = Resource.Layout.chatitemcall;
					break;
				case ChatShowType.Info:
					resource = Resource.Layout.chatitemsystem;
					break;
				case ChatShowType.Ad:
					resource = Resource.Layout.chatitemad;
					break;
				case ChatShowType.User:
					resource = Resource.Layout.chatitemmy;
					break;
				case ChatShowType.Friend:
					resource = Resource.Layout.chatitemfriend;
					break;
				case ChatShowType.Edit:
					resource = Resource.Layout.chatitemmyedit;
					break;
				default:
					resource = 0;
					break;
			}

			return resource;
		}

		/// <summary>
		/// Any exception from the GIF view is logged and swallowed, so a failed stop does not break
		/// the bind that calls this.
		/// </summary>
		internal void StopGifAnimation(GifImageView gifPicture)
		{
			try
			{
				gifPicture.StopAnimation();
			}
			catch (System.Exception ex)
			{
				LogHelper.Error(TAG, ex.Message);
			}
		}

		/// <summary>
		/// Landscape uses HeightPixels, so the width is taken from the short side in either
		/// orientation. That side then loses 64 dp. For example, if WidthPixels is 1080 in portrait
		/// and 64 dp converts to 176 px, newWidth becomes 904 and newHeight becomes
		/// Convert.ToInt32(678.0) = 678.
		/// </summary>
		internal void CalculateDimensions(Android.Content.Res.Orientation currenOrientation)
		{
			newWidth = (currenOrientation == Android.Content.Res.Orientation.Landscape ? activity!.Resources!.DisplayMetrics!.HeightPixels : activity!.Resources!.DisplayMetrics!.WidthPixels) - ifUIHelper.DPToPixel(64);
			newHeight = System.Convert.ToInt32(newWidth * 0.75);
		}

		/// <summary>
		/// Selects an audio row as the playing one. It never calls Start itself: the rebind at the
		/// end passes player to that row's MicroPlayer in HandleMessageViews. If the same row
		/// already owns a player, only the paused flag is cleared. Otherwise the old player's
		/// position is saved into its message, the old player is released, and a new one is built
		/// from the row's file.
		/// </summary>
		internal void StartPlaying(int position)
		{
			if (adapter.ActionMode == null)
			{
				playerPaused = false;

				// A null player with an unchanged position happens after FreePlayer or a failed
				// Create, so the player is rebuilt then as well.
				if (currentPlaying != position || player == null)
				{
					int lastPos = 0;

					if (player != null)
					{
						// Read before Stop and Release, because the position can no longer be
						// queried once the player is released.
						lastPos = player.CurrentPosition;

						if (player.IsPlaying)
						{
							player.Stop();
						}

						// The old player is stopped, released and dropped here.
						player.Release();
						player.Dispose();
						player = null;
					}

					int oldPlaying = currentPlaying;
					currentPlaying = position;

					if (oldPlaying != -1)
					{
						((Messages[oldPlaying] as DetailChat)!).Position = lastPos;
						// Rebinding the previous row gives it a null player and the saved
						// position, so its control shows where it stopped.
						NotifyItemChanged(oldPlaying);
					}

					// ExtraDatas holds the full audio path only because HandleMessageViews writes
					// it while binding an audio row. The row must have been bound before playback
					// can start.
					if (!File.Exists(((Messages[currentPlaying] as DetailChat)!).ExtraDatas))
					{
						// On a missing file, currentPlaying still moves to this row but player
						// stays null.
						new MessagesHelper().ShowMediumNotExists();
					}
					else
					{
						try
						{
							// MediaPlayer.Create returns null when the source cannot be prepared,
							// so the completion handler is only attached to a real player.
							player = MediaPlayer.Create(activity, Android.Net.Uri.Parse(((Messages[currentPlaying] as DetailChat)!).ExtraDatas));

							if (player != null)
							{
								player.Completion += new System.EventHandler(PlayerCompletion);
							}
						}
						catch (System.Exception ex)
						{
							LogHelper.Error(TAG, ex.Message);
						}
					}
				}

				// Runs for both a new row and a resumed one, so the row rebinds with the current
				// player and paused state.
				NotifyItemChanged(currentPlaying);
			}
		}

		/// <summary>
		/// Pauses whichever row is current. Nothing happens when no row is playing.
		/// </summary>
		internal void PausePlayer() => PausePlaying(currentPlaying);

		/// <summary>
		/// Acts only when the given row owns a player that is playing. The playback position is
		/// stored in the message so the next bind restores it. playerPaused then makes binding
		/// withhold the player from the MicroPlayer.
		/// </summary>
		internal void PausePlaying(int position)
		{
			if (player != null && player.IsPlaying && currentPlaying == position)
			{
				((Messages[currentPlaying] as DetailChat)!).Position = player.CurrentPosition;
				player.Pause();
				playerPaused = true;
				NotifyItemChanged(currentPlaying);
			}
		}

		/// <summary>
		/// Stops and releases the shared player but leaves currentPlaying as it was. A later
		/// StartPlaying on the same row sees a null player and creates a new one.
		/// </summary>
		private void FreePlayer()
		{
			if (player != null)
			{
				if (player.IsPlaying)
				{
					player.Stop();
				}

				player.Release();
				player.Dispose();
				player = null;
			}
		}

		/// <summary>
		/// Releases playback and disposes every cached bitmap. Views still showing a cached bitmap
		/// must not draw it after this.
		/// </summary>
		internal void CleanAdapter()
		{
			FreePlayer();

			foreach (Bitmap bitmap in imageCache.Values)
			{
				bitmap.Dispose();
			}

			imageCache.Clear();
		}

		/// <summary>
		/// Called by MediaPlayer when a track ends. The saved position is reset to 0 so the next
		/// bind starts from the beginning, and currentPlaying becomes -1 so the next StartPlaying
		/// replaces this stopped player.
		/// </summary>
		private void PlayerCompletion(object? sender, System.EventArgs e)
		{
			if (currentPlaying != -1)
			{
				player?.Stop();
				int old = currentPlaying;
				currentPlaying = -1;
				((Messages[old] as DetailChat)!).Position = 0;
				NotifyItemChanged(old);
			}
		}

		public DetailChat? EditItem { get; set; }

		public override int ItemCount => Messages.Count;

		/// <summary>
		/// Uses MessageId as the stable RecyclerView item id.
		/// </summary>
		public override long GetItemId(int position) => Messages[position].MessageId;

		internal List<ILifetimeItem> Messages { get; set; }

		/// <summary>
		/// Omits audio and video call entries. SelectedAllMessages keeps them.
		/// </summary>
		internal List<DetailChat> SelectedMessages => GetSelectedMessages(true);

		internal List<DetailChat> SelectedAllMessages => GetSelectedMessages(false);

		/// <summary>
		/// The ChatShowType value doubles as the view type, so OnCreateViewHolder can cast it back.
		/// EditItem takes part in the choice, so changing EditItem and rebinding can switch a row's
		/// layout.
		/// </summary>
		public override int GetItemViewType(int position) => System.Convert.ToInt32(convHelper.GetMessageShowType((Messages[position] as DetailChat)!, EditItem));

		public override RecyclerView.ViewHolder OnCreateViewHolder(ViewGroup parent, int viewType)
		{
			var howToShow = (ChatShowType)viewType;
			View itemView = LayoutInflater.From(parent!.Context)!.Inflate(GetLayoutResourceId(howToShow), parent, false)!;
			RecyclerView.ViewHolder viewHolder;

			if (howToShow == ChatShowType.Call)
			{
				viewHolder = new CallViewHolder(itemView);
			}
			else if (howToShow == ChatShowType.Info)
			{
				viewHolder = new InfoViewHolder(itemView);
			}
			else
			{
				// The flag passed to the holder is true only for the User and Edit layouts. Ad and
				// Friend rows also use MessagesViewHolder, with false.
				viewHolder = new MessagesViewHolder(itemView, howToShow == ChatShowType.User || howToShow == ChatShowType.Edit);
			}

			return viewHolder;
		}

		/// <summary>
		/// Only message rows use payloads. Call and info rows are always rebound in full. Activated
		/// is set last for every kind of row, so selection is reflected after each bind.
		/// </summary>
		public override void OnBindViewHolder(RecyclerView.ViewHolder holder, int position, IList<Java.Lang.Object>? payloads)
		{
			var currentMessage = (Messages[position] as DetailChat)!;

			if (holder is CallViewHolder)
			{
				var callHolder = holder as CallViewHolder;
				HandleCallViews(callHolder!, currentMessage, position);
			}
			else if (holder is InfoViewHolder)
			{
				var infoHolder = holder as InfoViewHolder;
				HandleInfoViews(infoHolder!, currentMessage);
			}
			else if (holder is MessagesViewHolder)
			{
				LifetimeInfo? info = null;

				// A partial update needs exactly one payload whose text is not blank. No payload,
				// a blank one, or several merged payloads fall through to a full rebind with info
				// left null.
				if (payloads is not null && payloads.Count == 1)
				{
					string json = System.Convert.ToString(payloads[0])!;

					if (!string.IsNullOrWhiteSpace(json))
					{
						info = JsonHelper.ConvertToObject<LifetimeInfo>(json)!;
					}
				}

				var mHolder = holder as MessagesViewHolder;
				HandleMessageViews(mHolder!, currentMessage, position, info);
			}

			holder.ItemView.Activated = selectedItems.Contains(position);
		}

		/// <summary>
		/// A GIF that scrolls off screen is stopped and its Play button shown again, so it needs
		/// another tap after coming back.
		/// </summary>
		public override void OnViewDetachedFromWindow(Java.Lang.Object holder)
		{
			if (holder is MessagesViewHolder)
			{
				var mHolder = holder as MessagesViewHolder;

				if (mHolder!.GifPicture!.Visibility == ViewStates.Visible)
				{
					try
					{
						mHolder.GifPicture.StopAnimation();
						mHolder.Play!.Visibility = ViewStates.Visible;
					}
					catch (System.Exception ex)
					{
						LogHelper.Error(TAG, ex.Message);
					}
				}
			}
		}

		private void HandleInfoViews(InfoViewHolder viewHolder, DetailChat currentMessage)
		{
			viewHolder.InfoCard!.SetCardBackgroundColor(ContextCompat.GetColor(activity!, ThemeHelper.IsDarkBack ? Resource.Color.colorBackgroundDark : Resource.Color.colorBackInfo));
			viewHolder.InfoLayout!.SetBackgroundResource(ThemeHelper.BackTheme == ThemeHelper.BackColors.Modern ? Resource.Drawable.chat_item_back_modern : ThemeHelper.IsDarkBack ? Resource.Drawable.chat_item_back_dark : Resource.Drawable.chat_item_back_size);
			viewHolder.InfoLabel!.Text = currentMessage.Message;
			viewHolder.InfoImageLeft!.SetImageDrawable(IconHelper.Drawable(activity!, Com.Elretia.Typeface.GoogleMaterial.Icon.GmdInfo, 24));
			viewHolder.InfoImageRight!.SetImageDrawable(IconHelper.Drawable(activity!, Com.Elretia.Typeface.GoogleMaterial.Icon.GmdInfo, 24));
		}

		/// <summary>
		/// The selection background is chosen here from selectedItems, in addition to the Activated
		/// flag set in OnBindViewHolder.
		/// </summary>
		private void HandleCallViews(CallViewHolder viewHolder, DetailChat currentMessage, int position)
		{
			// Selected
			int callback;

			if (selectedItems.Contains(position))
			{
				callback = ThemeHelper.BackTheme == ThemeHelper.BackColors.Modern ? Resource.Color.chatitemcallback_modern_active : ThemeHelper.IsDarkBack ? Resource.Color.chatitemcallback_dark_active : Resource.Color.chatitemcallbackbacksize_active;
			}
			else
			{
				callback = ThemeHelper.BackTheme == ThemeHelper.BackColors.Modern ? Resource.Color.chatitemcallback_modern : ThemeHelper.IsDarkBack ? Resource.Color.colorBackgroundDark : Resource.Color.colorBackInfo;
			}

			viewHolder.CallLayout!.SetBackgroundResource(callback);
			viewHolder.CallLabel!.Text = StringHandler.ResolveCallString(currentMessage.Message!, currentMessage.Type == MessageType.VideoCall);
			viewHolder.Timestamp!.Text = ConversationHelper.GetLocalTimestamp(currentMessage.TimeTicks!, true);
			// A missed call shows the missed-call icon even for a video call. Otherwise the video
			// or voice icon follows the message type.
			viewHolder.CallImage!.SetImageDrawable(IconHelper.Drawable(activity!, currentMessage.Message == ConvConsts.MISSEDCALL ? Com.Elretia.Typeface.GoogleMaterial.Icon.GmdCallMissed : (currentMessage.Type == MessageType.VideoCall ? Com.Elretia.Typeface.GoogleMaterial.Icon.GmdVideocam : Com.Elretia.Typeface.GoogleMaterial.Icon.GmdCall), 18));
		}

		/// <summary>
		/// With no info, or info in Full mode, the whole bubble is rebuilt. Lifetime mode only
		/// refreshes the countdown, and Progress mode only refreshes transfer state. Any other mode
		/// changes nothing.
		/// </summary>
		private void HandleMessageViews(MessagesViewHolder viewHolder, DetailChat currentMessage, int position, LifetimeInfo? info)
		{
			if (info == null || info.Mode == ItemRefreshMode.Full)
			{
				MediaInfos info2 = ConversationHelper.PrepareMediaMessagesAndCheckIsGif(currentMessage);
				// A file counts as a PDF by its extension, compared in lower case. PDFs get the
				// picture preview and centered layout that pictures and videos use.
				bool isPdf = currentMessage.Type == MessageType.File && Path.GetExtension(currentMessage.ExtraDatas)?.ToLower() == ".pdf";

				viewHolder.ChatItemLayout!.SetBackgroundResource(ThemeHelper.BackTheme == ThemeHelper.BackColors.Modern ? Resource.Drawable.chat_item_back_modern : ThemeHelper.IsDarkBack ? Resource.Drawable.chat_item_back_dark : Resource.Drawable.chat_item_back_size);

				DataPeer? surePeer = null;

				// Holders are recycled, so link cards, the WebView, player or file tiles, and
				// every progress widget are cleared or hidden first. Without this, content from
				// the previously bound message would remain.
				viewHolder.LinkPreviews!.RemoveAllViews();
				viewHolder.LinkPreviews!.Visibility = ViewStates.Gone;
				ClearContainer(viewHolder.WebContainer);
				ClearContainer(viewHolder.PlayerFileContainer);
				viewHolder.SpecialState!.Visibility = ViewStates.Gone;
				viewHolder.ProgressPercent!.Visibility = ViewStates.Gone;
				viewHolder.UpDownContainer!.Visibility = ViewStates.Gone;
				viewHolder.ProgressButtons!.Visibility = ViewStates.Gone;
				viewHolder.ProgressButtonsAudioFile!.Visibility = ViewStates.Gone;
				viewHolder.ProgressPercentAudioFile!.Visibility = ViewStates.Gone;
				viewHolder.MediaLayout!.SetPadding(picPaddingDP, 0, picPaddingDP, picPaddingDP);
				// The text view is hidden for media messages and announcements. Location messages
				// reach the Location case below, which writes the place name into it.
				viewHolder.Message!.Visibility = !ConversationHelper.IsMediaMessage(currentMessage.Type) && currentMessage.Type != MessageType.Announcement ? ViewStates.Visible : ViewStates.Gone;
				viewHolder.MediaLayout!.Visibility = (currentMessage.Type == MessageType.File || currentMessage.Type == MessageType.Audio || currentMessage.Type == MessageType.Video || currentMessage.Type == MessageType.Picture || currentMessage.Type == MessageType.Location || currentMessage.Type == MessageType.Announcement) ? ViewStates.Visible : ViewStates.Gone;
				viewHolder.WebContainer!.Visibility = (currentMessage.Type == MessageType.Location && NetworkManager.IsNetworkConnected) ? ViewStates.Visible : ViewStates.Gone;
				// GIFs use GifPicture instead of Picture.
				viewHolder.Picture!.Visibility = (!info2.IsGif && (isPdf || currentMessage.Type == MessageType.Video || currentMessage.Type == MessageType.Picture || currentMessage.Type == MessageType.Announcement)) ? ViewStates.Visible : ViewStates.Gone;

				// A GIF left over from the previous binding is stopped before the view's
				// visibility is reset.
				if (viewHolder.GifPicture!.Visibility == ViewStates.Visible)
				{
					StopGifAnimation(viewHolder.GifPicture);
				}

				viewHolder.GifPicture!.Visibility = (info2.IsGif ? ViewStates.Visible : ViewStates.Gone);
				// One listener keyed by message id is shared by the picture, the GIF and, for
				// videos, the Play button.
				var imageClickListner = new ImageClicks(this, adapter!, currentMessage.MessageId);
				ConfigureWrapperAndPlayButton(viewHolder, currentMessage, info2.IsGif, imageClickListner);
				HandlePicture(viewHolder.Picture!, imageClickListner);
				viewHolder.GifPicture!.SetOnClickListener(imageClickListner);

				// Set info and context click listeners
				var infoClickListener = new InfoClicks(this, adapter!, currentMessage.MessageId);
				viewHolder.ProfilePicture!.SetOnClickListener(infoClickListener);
				viewHolder.Name?.SetOnClickListener(infoClickListener);
				viewHolder.Lifetime!.SetOnClickListener(infoClickListener);
				viewHolder.SpecialState!.SetOnClickListener(infoClickListener);
				viewHolder.Timestamp!.SetOnClickListener(infoClickListener);
				viewHolder.InfoIcon!.SetOnClickListener(infoClickListener);
				viewHolder.InfoIcon!.SetImageDrawable(IconHelper.Drawable(activity!, Com.Elretia.Typeface.GoogleMaterial.Icon.GmdInfo, 12, Resource.Color.colorConfirm));
				var contextClickListener = new ContextClicks(this, adapter!, currentMessage.MessageId);
				viewHolder.ContextIcon!.SetImageDrawable(IconHelper.Drawable(activity!, Com.Elretia.Typeface.GoogleMaterial.Icon.GmdMoreHoriz, 13, Resource.Color.colorTextMuted));
				viewHolder.ContextIcon!.SetOnClickListener(contextClickListener);

				// Layout visibilities
				var contentContainerParams = (LinearLayout.LayoutParams)viewHolder.ContentContainer!.LayoutParameters!;
				contentContainerParams.Gravity = (isPdf || currentMessage.Type == MessageType.Video || currentMessage.Type == MessageType.Picture || currentMessage.Type == MessageType.Announcement) ? GravityFlags.CenterHorizontal : GravityFlags.NoGravity;
				viewHolder.ContentContainer!.LayoutParameters = contentContainerParams;
				viewHolder.EditInfo!.Visibility = currentMessage.EditedTicks == 0 ? ViewStates.Gone : ViewStates.Visible;

				// True when the previous row has the same sender Id. The bubble then gets no
				// bottom padding so consecutive messages sit together.
				bool userInSeries = (position > 0 && currentMessage.Id == ((Messages[position - 1] as DetailChat)!).Id);
				// The profile picture marks the last row of a run by one sender. For sender Ids A,
				// A, B, row 0 hides it, row 1 shows it because row 2 differs, and row 2 shows it
				// because it is last. The last-row test runs first, so position + 1 is only read
				// when it exists.
				viewHolder.ProfilePicture!.Visibility = position == Messages.Count - 1 || (Messages.Count > position && currentMessage.Id != ((Messages[position + 1] as DetailChat)!).Id) ? ViewStates.Visible : ViewStates.Gone;
				var chatContainerParams = (FrameLayout.LayoutParams)viewHolder.ChatContainer!.LayoutParameters!;
				// Rows with a picture get a 22 dp top margin. Rows without one stay flush with the
				// row above.
				chatContainerParams.TopMargin = viewHolder.ProfilePicture!.Visibility == ViewStates.Gone ? 0 : ifUIHelper.DPToPixel(22);
				viewHolder.ChatContainer.LayoutParameters = chatContainerParams;
				viewHolder.ChatItemLayout!.SetPadding(layoutPaddingLRDP, viewHolder.ProfilePicture.Visibility == ViewStates.Gone ? 0 : layoutPaddingTBDP, layoutPaddingLRDP, userInSeries ? 0 : layoutPaddingTBDP);
				var timestampParams = (LinearLayout.LayoutParams)viewHolder.TimestampContainer!.LayoutParameters!;
				// The wide margin goes on the left for received rows with a picture, and on the
				// right for sent rows with a picture. Every other row gets timestampZeroDP on both
				// sides. The text and quote padding below follow the same rule.
				timestampParams.LeftMargin = currentMessage.IsSender || viewHolder.ProfilePicture!.Visibility == ViewStates.Gone ? timestampZeroDP : timestampMarginDP;
				timestampParams.RightMargin = currentMessage.IsSender && viewHolder.ProfilePicture!.Visibility != ViewStates.Gone ? timestampMarginDP : timestampZeroDP;
				viewHolder.TimestampContainer!.LayoutParameters = timestampParams;
				viewHolder.Message!.SetPadding(currentMessage.IsSender || viewHolder.ProfilePicture!.Visibility == ViewStates.Gone ? textPaddingDP : textLRPaddingDP, 0, currentMessage.IsSender && viewHolder.ProfilePicture!.Visibility != ViewStates.Gone ? textLRPaddingDP : textPaddingDP, textTBPaddingDP);
				viewHolder.Quote!.SetQuote(currentMessage.Quote!, false);
				viewHolder.Quote!.SetPadding(currentMessage.IsSender || viewHolder.ProfilePicture!.Visibility == ViewStates.Gone ? quotePaddingDP : textLRPaddingDP, 0, currentMessage.IsSender && viewHolder.ProfilePicture!.Visibility != ViewStates.Gone ? textLRPaddingDP : quotePaddingDP, quotePaddingDP);

				if (currentMessage.EditedTicks != 0)
				{
					viewHolder.EditInfo!.Text = ConversationHelper.GetLocalTimestamp(currentMessage.EditedTicks, true) + " " + ChatResources.Edited;
				}

				// Handle type
				switch (currentMessage.Type)
				{
					// The message text is JSON for an Announcement that describes media the peer
					// has but this device has not yet received. A blank or unparsable text leaves
					// the bubble without a preview or buttons.
					case MessageType.Announcement:
						var announce = JsonHelper.ConvertToObject<Announcement>(currentMessage.Message!);

						if (announce != null)
						{
							switch (announce.Type)
							{
								case MessageType.Picture:
								case MessageType.Video:
									SetPreviewImage(viewHolder.Picture!, announce.Preview);
									break;
								case MessageType.Audio:
								case MessageType.File:
									// Audio and file announcements get a large icon with even
									// padding instead of a bitmap.
									viewHolder.Picture!.SetPadding(audioFilePreviewPaddingDP, audioFilePreviewPaddingDP, audioFilePreviewPaddingDP, audioFilePreviewPaddingDP);
									viewHolder.Picture!.SetImageDrawable(IconHelper.Drawable(activity!, announce.Type != MessageType.File ? (announce.Recorded ? Com.Elretia.Typeface.GoogleMaterial.Icon.GmdMic : Com.Elretia.Typeface.GoogleMaterial.Icon.GmdHeadset) : Com.Elretia.Typeface.FontAwesomeRegular.Icon.FarFile, audioPreviewSize, Android.Resource.Color.White));
									break;
							}

							viewHolder.MediaLayout!.SetPadding(picPaddingDP, picPaddingDP, picPaddingDP, picPaddingDP);

							if (announce.Type == MessageType.Video)
							{
								viewHolder.Play!.Visibility = ViewStates.Visible;
							}

							// Made visible here. HandleProgress leaves it visible when it finds no
							// progress, and only SetUpDownButton hides it again.
							viewHolder.ProgressButtons!.Visibility = ViewStates.Visible;
							// Data peer for the conversation's users. It can be null, and
							// HandleProgress accepts a null peer.
							surePeer = (DataPeer?)Globals.Client.Rtc.GetPeer(currentMessage.Users!, PeerType.Data);
							// Transfer work is under way when the peer has a handler and either a
							// download of this item was already requested or both sides can
							// currently send and receive it.
							bool actionNeeded = surePeer?.Handler is not null && (DataHelper.IsRequestedDownload(currentMessage.Users!, currentMessage.TimeTicks!, announce.Type!, true) || surePeer.Handler.Helper.BothCanSendReceive(currentMessage.Users!, currentMessage.TimeTicks!, announce.Type!));

							// With no peer or a running transfer, progress is shown. Otherwise the
							// Download button is offered with the announced size.
							if (surePeer == null || actionNeeded)
							{
								HandleProgress(viewHolder, surePeer!, currentMessage, actionNeeded, false);
							}
							else
							{
								SetUpDownButton(viewHolder, GlobalResources.Download, Com.Elretia.Typeface.GoogleMaterial.Icon.GmdFileDownload, announce.Type!, convHelper.GetFileSize(announce.FileSize!), currentMessage, false);
							}
						}

						break;
					case MessageType.Audio:
						// Audio files live in the conversation folder, and the message JSON only
						// names the file, so the full path is rebuilt on each bind.
						string folder = ConversationHelper.GetConversationFolder(currentMessage.IsSender, true);
						viewHolder.MediaLayout!.SetPadding(0, 0, 0, 0);
						var microPlayer = MicroPlayer.CreateMicroPlayer(activity!, viewHolder.PlayerFileContainer!);
						microPlayer.SetPadding(playerPaddingDP, !currentMessage.IsSender && viewHolder.ProfilePicture!.Visibility == ViewStates.Visible, currentMessage.IsSender && viewHolder.ProfilePicture!.Visibility == ViewStates.Visible);
						var media = JsonHelper.ConvertToObject<MediaItem>(currentMessage.Message!)!;
						microPlayer.TypeImage = media.Recorded ? Com.Elretia.Typeface.GoogleMaterial.Icon.GmdMic : Com.Elretia.Typeface.GoogleMaterial.Icon.GmdHeadset;
						// Written back into the message, because StartPlaying reads this path to
						// create the player.
						currentMessage.ExtraDatas = Path.Combine(folder, media.Filename!);
						microPlayer.InitPlayer(this, position, currentMessage.Position, currentMessage.ExtraDatas!, media.Length);
						// Only the current, unpaused row gets the live player. Every other audio
						// row gets null and shows its stored position.
						microPlayer.MediaPlayer = (currentPlaying == position) && !playerPaused ? player : null;
						break;
					case MessageType.Video:
					case MessageType.Picture:
						viewHolder.MediaLayout!.SetPadding(picPaddingDP, picPaddingDP, picPaddingDP, picPaddingDP);

						if (info2.IsGif)
						{
							LoadGif(viewHolder.GifPicture!, currentMessage.ExtraDatas!);
						}
						else
						{
							SetPictureImage(viewHolder.Picture!, currentMessage.ExtraDatas!, currentMessage.Type);
						}

						break;
					case MessageType.Location:
						// Limits auto-linking to web URLs, while the default branch links
						// everything.
						viewHolder.Message!.AutoLinkMask = MatchOptions.WebUrls;

						if (!string.IsNullOrWhiteSpace(currentMessage.Message))
						{
							var loc = JsonHelper.ConvertToObject<GeoLocation>(currentMessage.Message);

							if (loc != null)
							{
								string locationText = "<b>" + loc.Name + "</b><br /><small>" + loc.Address + "</small>";
								viewHolder.Message!.TextFormatted = Android.Text.Html.FromHtml(locationText)!;

								// The map loads only with coordinates and a network connection.
								// The WebContainer visibility set earlier also requires a
								// connection.
								if (!string.IsNullOrWhiteSpace(loc.LatLong) && NetworkManager.IsNetworkConnected)
								{
									HandleLocation(viewHolder.WebContainer!, loc, currentMessage.Name!, currentMessage.Picture!);
								}
							}
						}

						break;
					case MessageType.File:
						if (!isPdf)
						{
							viewHolder.MediaLayout!.SetPadding(0, 0, 0, 0);
						}
						else
						{
							viewHolder.MediaLayout!.SetPadding(picPaddingDP, filePaddingDP, picPaddingDP, filePaddingDP);
							SetPictureImage(viewHolder.Picture!, currentMessage.ExtraDatas!, currentMessage.Type);
						}

						// Each file message gets a freshly inflated file tile in
						// PlayerFileContainer. ClearContainer at the top of the full bind removes
						// the tile from the previous binding.
						var inflater = LayoutInflater.From(activity);
						var upDownView = inflater!.Inflate(Resource.Layout.progressbuttons, null)!;
						if (isPdf)
						{
							upDownView.SetPadding(0, filePaddingDP, filePaddingDP, 0);
						}
						else
						{
							upDownView.SetPadding(!currentMessage.IsSender && viewHolder.ProfilePicture!.Visibility == ViewStates.Visible ? textLRPaddingDP : filePaddingDP, filePaddingDP, currentMessage.IsSender && viewHolder.ProfilePicture!.Visibility == ViewStates.Visible ? textLRPaddingDP : filePaddingDP, filePaddingDP);
						}

						ImageView fileImg = upDownView.FindViewById<ImageView>(Resource.Id.itemTile)!;
						var fileItem = JsonHelper.ConvertToObject<MediaItem>(currentMessage.Message!)!;
						fileImg.SetImageDrawable(IconHelper.Drawable(activity!, IconHelper.GetFileIcon(fileItem.Original!), 28, Resource.Color.colorPrimary));

						TextView filename = upDownView.FindViewById<TextView>(Resource.Id.buttonupdowntext)!;
						TextView filesize = upDownView.FindViewById<TextView>(Resource.Id.sizeInfo)!;

						string folderDown = ConversationHelper.GetConversationFolder(currentMessage.IsSender, true);
						filesize.Text = fileItem.Original;
						var fromFile = new System.IO.FileInfo(currentMessage.ExtraDatas!);
						// The size shown is the local file's length, or 0 bytes when the file is
						// absent.
						filename.Text = ConversationHelper.GetReadableFileSize(File.Exists(fromFile.ToString()) ? fromFile.Length : 0);
						var fileClickListener = new FileClicks(this, adapter!, currentMessage.MessageId);
						upDownView.SetOnClickListener(fileClickListener);

						// A PDF preview opens the file on tap, just like the tile.
						if (isPdf)
						{
							viewHolder.Picture!.SetOnClickListener(fileClickListener);
						}

						viewHolder.PlayerFileContainer!.Visibility = ViewStates.Visible;
						viewHolder.PlayerFileContainer!.AddView(upDownView);
						break;
					default:
						// Plain text and other types. GetMessage splits the text from the links it
						// finds.
						viewHolder.Message!.AutoLinkMask = MatchOptions.All;
						var text = ConversationHelper.GetMessage(currentMessage.Message!, true);

						if (text.Links?.Count > 0)
						{
							var mInflater = LayoutInflater.From(activity);

							// Links are walked from last to first, and each card is inserted at
							// index 0, so the cards end up in the order of the links. The last
							// link's card is added first and ends at the bottom, which is why its
							// separator is hidden.
							for (int i = text.Links.Count - 1; i >= 0; i--)
							{
								// Only a message with exactly one link whose target is an image
								// shows that image inline instead of a card.
								if (text.Links[i].ImageType != WebImageType.None && text.Links.Count == 1)
								{
									viewHolder.MediaLayout!.Visibility = ViewStates.Visible;
									viewHolder.MediaLayout!.SetPadding(picPaddingDP, picPaddingDP, picPaddingDP, picPaddingDP);
									// The image is downloaded synchronously, and its local path is
									// kept in ExtraDatas for the picture or GIF loaders below.
									currentMessage.ExtraDatas = AsyncHelper.RunSync(() => ifUIHelper.DownloadImage(text.Links[i].Image!, text.Links[i].ImageType == WebImageType.Gif));

									if (text.Links[i].ImageType == WebImageType.Gif)
									{
										viewHolder.GifPicture!.Visibility = ViewStates.Visible;
										ConfigureWrapperAndPlayButton(viewHolder, currentMessage, true, imageClickListner);
										LoadGif(viewHolder.GifPicture!, currentMessage.ExtraDatas);
									}
									else
									{
										viewHolder.Picture!.Visibility = ViewStates.Visible;
										SetPictureImage(viewHolder.Picture!, currentMessage.ExtraDatas, currentMessage.Type);
									}

									if (!string.IsNullOrWhiteSpace(text.Text))
									{
										// The image URL is cut from the text. A message that is
										// only that URL ends up blank and hides its text view
										// below.
										text.Text = text.Text.Replace(text.Links[i].Image!, string.Empty);
									}
								}
								else
								{
									var preLink = text.Links[i];
									var previewLink = mInflater!.Inflate(Resource.Layout.chatlinks, null)!;
									var linkPicture = previewLink.FindViewById<ImageView>(Resource.Id.preImage);
									SetLinkImage(linkPicture!, preLink.Image!);
									var linkTitle = previewLink.FindViewById<TextView>(Resource.Id.preTitle);
									linkTitle!.TextFormatted = Android.Text.Html.FromHtml(preLink.Title!);
									var linkDescription = previewLink.FindViewById<TextView>(Resource.Id.preDescription);

									if (string.IsNullOrWhiteSpace(preLink.Description))
									{
										linkDescription!.Visibility = ViewStates.Gone;
									}
									else
									{
										linkDescription!.TextFormatted = Android.Text.Html.FromHtml(preLink.Description);
									}

									viewHolder.LinkPreviews!.Visibility = ViewStates.Visible;
									viewHolder.LinkPreviews!.AddView(previewLink, 0);
									var linkHost = previewLink.FindViewById<TextView>(Resource.Id.preSource);
									linkHost!.Text = preLink.Host;
									var separator = previewLink.FindViewById<View>(Resource.Id.preSeparator);
									separator!.Visibility = (i == text.Links.Count - 1) ? ViewStates.Gone : ViewStates.Visible;
								}
							}
						}

						if (!string.IsNullOrWhiteSpace(text.Text))
						{
							text.Text = text.Text.Trim();
						}

						// Trimming first means text made only of whitespace hides the text view
						// instead of leaving an empty bubble.
						if (!string.IsNullOrWhiteSpace(text.Text))
						{
							viewHolder.Message!.Text = text.Text;
						}
						else
						{
							viewHolder.Message!.Visibility = ViewStates.Gone;
						}

						break;
				}

				// Finish cell
				viewHolder.Timestamp!.Text = ConversationHelper.GetLocalTimestamp(currentMessage.TimeTicks!, true) + ConversationHelper.GeneratePartsShared(currentMessage);

				if (viewHolder.ProfilePicture!.Visibility == ViewStates.Visible)
				{
					// The avatar ring color depends on whether the message was sent or received.
					// The message being edited gets a third color.
					string circleColor = currentMessage.IsSender ? "E0E0E0" : "90CAF9";

					if (EditItem != null && currentMessage.MessageId == EditItem.MessageId)
					{
						circleColor = "EF9A9A";
					}

					ifUIHelper.SetProfileImage(viewHolder.ProfilePicture, currentMessage.Picture!, UserImageType.User, ifUIHelper.DPToPixel(10), circleColor);
				}

				// Name may be null here, so it is only set when present, and it is blank on rows
				// without a picture.
				if (viewHolder.Name != null)
				{
					viewHolder.Name.Text = viewHolder.ProfilePicture!.Visibility == ViewStates.Visible ? currentMessage.Name : string.Empty;
				}

				// A full bind passes the stored lifetime. A Lifetime refresh passes the live
				// countdown from the payload instead.
				SetItemStatus(viewHolder, currentMessage, currentMessage.Lifetime);
				SetStateAndProgress(viewHolder, currentMessage);
			}
			else
			{
				switch (info.Mode)
				{
					case ItemRefreshMode.Lifetime:
						SetItemStatus(viewHolder, currentMessage, info.Lifetime);

						// The check reads the message's stored Lifetime, not the payload value.
						// When it equals -1000, the row is deleted.
						if (currentMessage.Lifetime == -1000)
						{
							RemoveExpiredItem(position, currentMessage);
						}

						break;
					case ItemRefreshMode.Progress:
						SetStateAndProgress(viewHolder, currentMessage);
						break;
				}
			}
		}

		/// <summary>
		/// Shows the countdown in seconds with a floor of 1. A timed message with lifetime 0 or -5
		/// shows "1s", and a message whose stored Lifetime is 0 shows nothing. The muted color
		/// applies to own messages when Globals.DeleteOwnLifetime is off, or to any lifetime above
		/// 10. A received message at 8 shows the error color, and one at 12 shows the muted color.
		/// </summary>
		private void SetItemStatus(MessagesViewHolder viewHolder, DetailChat currentMessage, int lifetime)
		{
			viewHolder.Lifetime!.Text = currentMessage.Lifetime != 0 ? $"{(lifetime > 0 ? lifetime : 1)}s" : string.Empty;
			viewHolder.Lifetime!.SetTextColor(new Color(ContextCompat.GetColor(activity!, ((currentMessage.IsSender && !Globals.DeleteOwnLifetime) || lifetime > 10) ? Resource.Color.colorTextMuted : Resource.Color.colorError)));

			// This only makes the icon visible. The full bind is what hides it again, so a
			// Lifetime refresh never hides it.
			if (currentMessage.Lifetime != 0 || currentMessage.AllowShare)
			{
				viewHolder.SpecialState!.Visibility = ViewStates.Visible;
			}

			// The timer icon takes precedence over the forward icon when both apply.
			if (currentMessage.Lifetime != 0)
			{
				viewHolder.SpecialState!.SetImageDrawable(IconHelper.Drawable(activity!, Com.Elretia.Typeface.GoogleMaterial.Icon.GmdTimer, 8, Resource.Color.colorTextMuted));
			}
			else if (currentMessage.AllowShare)
			{
				viewHolder.SpecialState!.SetImageDrawable(IconHelper.Drawable(activity!, Com.Elretia.Typeface.GoogleMaterial.Icon.GmdForward, 8, Resource.Color.colorTextMuted));
			}
		}

		/// <summary>
		/// Updates the sent and read marks. For own media messages that have a sent state, it also
		/// shows either upload progress or an Upload button.
		/// </summary>
		private void SetStateAndProgress(MessagesViewHolder viewHolder, DetailChat currentMessage)
		{
			bool sender = currentMessage.IsSender;
			var sentState = ConversationHelper.GetTimeState(currentMessage.SentTicks!);
			// Counts as read only when the sent state is None and the read state is All.
			bool recState = sentState == TimeState.None && ConversationHelper.GetTimeState(currentMessage.ReadedTicks!) == TimeState.All;

			if (currentMessage.IsSender && sentState != TimeState.None && ConversationHelper.IsMediaMessage(currentMessage.Type))
			{
				// Despite its name, this flag only chooses the audio/file progress widgets over
				// the picture/video ones.
				bool isDownload = currentMessage.Type == MessageType.Audio || currentMessage.Type == MessageType.File;
				var surePeer = (DataPeer?)Globals.Client.Rtc.GetPeer(currentMessage.Users!, PeerType.Data);
				bool actionNeeded = surePeer?.Handler is not null && surePeer.Handler.Helper.CanLocalSendReceive(currentMessage.Users!, currentMessage.TimeTicks!, currentMessage.Type);

				if (surePeer == null || actionNeeded)
				{
					HandleProgress(viewHolder, surePeer!, currentMessage, actionNeeded, isDownload);
				}
				else
				{
					SetUpDownButton(viewHolder, GlobalResources.Upload, Com.Elretia.Typeface.GoogleMaterial.Icon.GmdFileUpload, currentMessage.Type, convHelper.GetFileSize(currentMessage.ExtraDatas!), currentMessage, isDownload);
				}
			}

			// Progress may be null in some layouts. The last argument is true only for own
			// messages flagged Web.
			viewHolder.Progress?.SetProgress(activity!, sender, sentState, recState, (currentMessage.IsSender && currentMessage.Web));
		}

		/// <summary>
		/// The wrapper wraps its content and is centered for GIFs, left-aligned otherwise. Play is
		/// shown only for videos and GIFs. A video's Play opens the gallery through the image
		/// listener, while a GIF's Play starts the animation in place.
		/// </summary>
		private void ConfigureWrapperAndPlayButton(MessagesViewHolder viewHolder, DetailChat currentMessage, bool isGifPicture, ImageClicks imageClickListner)
		{
			var wrapperParams = (LinearLayout.LayoutParams)viewHolder.ContentWrapper!.LayoutParameters!;
			wrapperParams.Width = ViewGroup.LayoutParams.WrapContent;
			wrapperParams.Height = ViewGroup.LayoutParams.WrapContent;
			wrapperParams.Gravity = isGifPicture ? GravityFlags.Center : GravityFlags.Left;
			viewHolder.ContentWrapper.LayoutParameters = wrapperParams;
			viewHolder.Play!.Visibility = (currentMessage.Type == MessageType.Video || isGifPicture) ? ViewStates.Visible : ViewStates.Gone;

			if (viewHolder.Play.Visibility == ViewStates.Gone)
			{
				viewHolder.Play.Background = null;
				return;
			}

			if (currentMessage.Type == MessageType.Video)
			{
				viewHolder.Play.Background = null;
				viewHolder.Play.SetImageDrawable(IconHelper.Drawable(activity!, Com.Elretia.Typeface.GoogleMaterial.Icon.GmdPlayCircleOutline, 40, Android.Resource.Color.White));
				viewHolder.Play.SetOnClickListener(imageClickListner);
			}
			else
			{
				viewHolder.Play.SetBackgroundResource(Resource.Drawable.cir_send);
				viewHolder.Play!.SetImageDrawable(IconHelper.Drawable(activity!, Com.Elretia.Typeface.GoogleMaterial.Icon.GmdGif, 32, Android.Resource.Color.White));
				var playClickListener = new PlayClick(this, adapter!, viewHolder.GifPicture!, currentMessage.MessageId);
				viewHolder.Play!.SetOnClickListener(playClickListener);
			}
		}

		private void HandleLocation(LinearLayout container, GeoLocation location, string name, string picture)
		{
			// The WebView is created inside the container that was emptied earlier in the full
			// bind.
			var webView = WebViewHelper.CreateWebView(adapter!.ActionActivity, container, -1, -1);

			// Created once and reused. It fixes the decimal separator to a dot, so 48.5 stays
			// "48.5" in the script call and never becomes "48,5" under a comma locale.
			locationCult ??= new CultureInfo("en-US");

			WebViewHelper.ConfigureWebView(webView, new MapWebViewClient(adapter.ActionActivity, adapter));
			// Apostrophes in the name become %27 before escaping. An apostrophe in a name
			// therefore reaches LoadMap as the three characters %27, and the picture value is only
			// escaped.
			string map = ResourceLoader.Map.Replace("%RUNSCRIPT%", "LoadMap(" + location.Lat.ToString(locationCult.NumberFormat) + ", " + location.Long.ToString(locationCult.NumberFormat) + ", '" + EscapeScriptString(name.Replace("'", "%27")) + "', '" + EscapeScriptString(picture) + "');");

			WebViewHelper.LoadDatas(webView, map, true);
			var layoutParams = webView.LayoutParameters!;
			// The map uses the same bounding box as pictures.
			layoutParams.Width = newWidth;
			layoutParams.Height = newHeight;
			webView.LayoutParameters = layoutParams;
		}

		private static string EscapeScriptString(string? value)
		{
			if (string.IsNullOrEmpty(value))
			{
				return string.Empty;
			}

			var builder = new System.Text.StringBuilder(value.Length);

			foreach (char c in value)
			{
				if (c == '\\' || c == '\'' || c == '"' || c == '<' || c == '>' || c == '&' || c < ' ' || c == '\u2028' || c == '\u2029')
				{
					builder.Append("\\u").Append(((int)c).ToString("x4", CultureInfo.InvariantCulture));
				}
				else
				{
					builder.Append(c);
				}
			}

			return builder.ToString();
		}

		/// <summary>
		/// async void, so exceptions are not observed by any caller. The message's current index is
		/// looked up again after the awaits, before RemoveAt runs.
		/// </summary>
		private async void RemoveExpiredItem(int position, DetailChat currentMessage)
		{
			// If the expiring message is the audio row now playing, playback stops before the row
			// disappears.
			if (currentMessage.Type == MessageType.Audio && position == currentPlaying && player != null && player.IsPlaying)
			{
				player.Stop();
			}

			// Waits half a second before deleting.
			await Task.Delay(500);

			var chatActivity = (CommActivity)activity!;
			string own = chatActivity.User.Id;
			string friend = chatActivity.Friend.Id;
			bool isGroup = chatActivity.Friend.IsGroup;
			var removeList = new List<DetailChat>
			{
				currentMessage
			};

			await ConversationHelper.DeleteMessages(own, friend, isGroup, removeList);
			int index = Messages.IndexOf(currentMessage);

			if (index >= 0)
			{
				Messages.RemoveAt(index);
				NotifyItemRemoved(index);
			}
		}

		/// <summary>
		/// Every picture gets the same click listener and zero padding. A hidden picture also has
		/// its bitmap cleared, so a recycled row does not keep the previous image.
		/// </summary>
		private void HandlePicture(ImageView pictureToCheck, ImageClicks imageClickListner)
		{
			pictureToCheck.SetPadding(0, 0, 0, 0);
			pictureToCheck.SetOnClickListener(imageClickListner);

			if (pictureToCheck.Visibility == ViewStates.Gone)
			{
				pictureToCheck.SetImageBitmap(null);
			}
		}

		/// <summary>
		/// Loads a link card's logo, downsampled to 60 dp with rounded corners. A blank URL, or an
		/// exception thrown while building the request, shows a broken-image icon. Only exceptions
		/// raised synchronously are caught here.
		/// </summary>
		private void SetLinkImage(ImageView linkPicture, string logoUrl)
		{
			bool error = false;
			int imageSize = ifUIHelper.DPToPixel(60);

			if (string.IsNullOrWhiteSpace(logoUrl))
			{
				error = true;
			}
			else
			{
				try
				{
					_ = ImageService.Instance!.LoadUrl(logoUrl).FadeAnimation(false)?.DownSample(imageSize, imageSize, true)?.Transform(new RoundedTransformation(ifUIHelper.DPToPixel(16))).Into(linkPicture);
				}
				catch
				{
					error = true;
				}
			}

			if (error)
			{
				linkPicture.SetImageDrawable(IconHelper.Drawable(activity!, Com.Elretia.Typeface.GoogleMaterial.Icon.GmdBrokenImage, imageSize, Android.Resource.Color.Black));
			}
		}

		/// <summary>
		/// Decodes the announcement's embedded preview bytes to fit the bounding box. For null or
		/// empty bytes, or a failed decode, the view is left unchanged.
		/// </summary>
		private void SetPreviewImage(ImageView pictureView, byte[] preview)
		{
			if (preview is not null && preview.Length > 0)
			{
				var bitmap = ifUIHelper.GetBitmapFromArray(preview, newWidth, newHeight);

				if (bitmap is not null)
				{
					pictureView.SetImageBitmap(bitmap);
				}
			}
		}

		/// <summary>
		/// The cache is keyed by file path. On a miss, the image is decoded synchronously to fit
		/// newWidth by newHeight and added with TryAdd, so the first bitmap stored for a path is
		/// kept. A null result or a bitmap with zero width or height hides the view. A blank
		/// filename leaves the view untouched.
		/// </summary>
		private void SetPictureImage(ImageView pictureView, string filename, MessageType fileType)
		{
			if (!string.IsNullOrWhiteSpace(filename))
			{
				pictureView.SetImageBitmap(null);
				var image = GetImageFromCache(filename);
				image ??= AsyncHelper.RunSync(() => ifUIHelper.GetBitmapImage(filename, newWidth, newHeight, fileType, true, 4));
				
				if (image is not null)
				{
					imageCache.TryAdd(filename, image);
				}
				

				if (image == null || image.Width == 0 || image.Height == 0)
				{
					pictureView.Visibility = ViewStates.Gone;
					return;
				}

				pictureView.SetImageBitmap(image);
			}
		}

		/// <summary>
		/// Reads the whole file into the GIF view. Its size is converted as if it were given in dp
		/// and shrunk to the bounding box only when it is larger. A missing or unreadable file is
		/// ignored, and the view keeps its previous size.
		/// </summary>
		private void LoadGif(GifImageView gifPicture, string filename)
		{
			try
			{
				gifPicture.SetBytes(File.ReadAllBytes(filename));

				int gifWidth = ifUIHelper.DPToPixel(gifPicture.GifWidth);
				int gifHeight = ifUIHelper.DPToPixel(gifPicture.GifHeight);

				if (gifWidth > newWidth || gifHeight > newHeight)
				{
					var dimensions = ImageFileUIHelper.CalculateDimensions(gifWidth, gifHeight, newWidth, newHeight)!;
					gifWidth = dimensions.Width;
					gifHeight = dimensions.Height;
				}

				var layoutParams = gifPicture.LayoutParameters!;
				layoutParams.Width = gifWidth;
				layoutParams.Height = gifHeight;
				gifPicture.LayoutParameters = layoutParams;
			}
			catch
			{
				// We ignore all these exceptions
			}
		}

		/// <summary>
		/// Shows transfer progress only when a transfer is flagged and the progress is above 0. In
		/// a group chat, or without a peer, the progress stays 0. In that case the chosen bar is
		/// hidden and no other widget changes. isAudioOrFile chooses between the audio/file widgets
		/// and the picture/video widgets.
		/// </summary>
		private void HandleProgress(MessagesViewHolder viewHolder, DataPeer? peer, DetailChat currentMessage, bool isUpOrDownload, bool isAudioOrFile)
		{
			int progress = 0;
			var chatActivity = (CommActivity)activity!;

			if (!chatActivity.Friend.IsGroup && peer is not null)
			{
				progress = peer.Handler?.Helper.GetProgress(currentMessage) ?? 0;
			}

			isUpOrDownload = isUpOrDownload && progress > 0;
			var progressBar = isAudioOrFile ? viewHolder.ProgressPercentAudioFile! : viewHolder.ProgressPercent!;
			progressBar.Visibility = isUpOrDownload ? ViewStates.Visible : ViewStates.Gone;

			if (isUpOrDownload)
			{
				progressBar.Progress = progress;
			}

			if (isUpOrDownload)
			{
				viewHolder.Play!.Visibility = ViewStates.Gone;
				viewHolder.UpDownContainer!.Visibility = ViewStates.Gone;

				if (!isAudioOrFile)
				{
					viewHolder.ProgressButtons!.Visibility = ViewStates.Visible;
				}
				else
				{
					viewHolder.ProgressButtonsAudioFile!.Visibility = ViewStates.Visible;
				}
			}
		}

		/// <summary>
		/// Replaces the progress widgets with a tappable upload or download panel. The same
		/// listener goes on the container, button, size and type label, so a tap on any of them
		/// starts the transfer.
		/// </summary>
		private void SetUpDownButton(MessagesViewHolder viewHolder, string text, IIcon icon, MessageType upDownType, string fileSize, DetailChat currentMessage, bool isAudioOrFile)
		{
			if (!isAudioOrFile)
			{
				viewHolder.ProgressButtons!.Visibility = ViewStates.Gone;
			}
			else
			{
				viewHolder.ProgressButtonsAudioFile!.Visibility = ViewStates.Gone;
			}

			var upDownClickListner = new UpDownClicks(this, adapter!, currentMessage.MessageId);
			viewHolder.Play!.Visibility = ViewStates.Gone;
			viewHolder.UpDownContainer!.Visibility = ViewStates.Visible;
			viewHolder.UpDownContainer.SetOnClickListener(upDownClickListner);
			viewHolder.ButtonUpDown!.Text = text;
			viewHolder.ButtonUpDown.SetCompoundDrawablesWithIntrinsicBounds(null, null, IconHelper.Drawable(activity!, icon, 18, Android.Resource.Color.White), null);
			viewHolder.ButtonUpDown.SetOnClickListener(upDownClickListner);
			viewHolder.SizeInfo!.Text = $"{GlobalResources.Size}: {fileSize}";
			viewHolder.SizeInfo!.SetOnClickListener(upDownClickListner);
			string type = string.Empty;

			switch (upDownType)
			{
				case MessageType.File:
					type = GlobalResources.File;
					break;
				case MessageType.Audio:
					type = GlobalResources.Audio;
					break;
				case MessageType.Video:
					type = GlobalResources.Video;
					break;
				case MessageType.Picture:
					type = GlobalResources.Image;
					break;
			}

			if (!string.IsNullOrWhiteSpace(type))
			{
				viewHolder.TypeInfo!.Text = type;
			}

			// Types other than file, audio, video and picture hide the type label.
			viewHolder.TypeInfo!.Visibility = string.IsNullOrWhiteSpace(type) ? ViewStates.Gone : ViewStates.Visible;
			viewHolder.TypeInfo!.SetOnClickListener(upDownClickListner);
		}

		/// <summary>
		/// Keeps the iteration order of selectedItems. With filterCalls set, audio and video call
		/// entries are left out.
		/// </summary>
		private List<DetailChat> GetSelectedMessages(bool filterCalls)
		{
			var messages = new List<DetailChat>();
			
			foreach (int position in selectedItems)
			{
				var detail = (Messages[position] as DetailChat)!;

				if (!filterCalls || (detail!.Type != MessageType.AudioCall && detail.Type != MessageType.VideoCall))
				{
					messages.Add(detail);
				}
			}

			return messages;
		}

		// Base class with all common functionality
		private class ClicksBase : BaseClass
		{
			/// <summary>
			/// Listeners store the message id rather than the adapter position, because rows move
			/// when messages are added or removed.
			/// </summary>
			protected readonly int messageId;
			protected readonly MessagesAdapter list;
			protected readonly IMultiSelectAdapter adapter;

			internal ClicksBase(MessagesAdapter list, IMultiSelectAdapter adapter, int messageId)
			{
				this.list = list;
				this.adapter = adapter;
				this.messageId = messageId;
			}

			/// <summary>
			/// Returns -1 when the message is no longer in Messages.
			/// </summary>
			protected int GetPosition()
			{
				return list.Messages.FindIndex(i => i.MessageId == messageId);
			}
		}

		/// <summary>
		/// Opens the per-message popup menu. ChatActivity handles the chosen item. Nothing opens
		/// during multi-select.
		/// </summary>
		private class ContextClicks : ClicksBase, View.IOnClickListener
		{
			internal ContextClicks(MessagesAdapter list, IMultiSelectAdapter adapter, int messageId) : base(list, adapter, messageId)
			{ }

			public void OnClick(View v)
			{
				if (adapter.ActionMode == null)
				{
					int position = GetPosition();
					var detailItem = (list.Messages[position] as DetailChat)!;
					Context wrapper = new ContextThemeWrapper(adapter.ActionActivity, (adapter.ActionActivity as ChatActivity)!.Themes.GetPopupTheme());

					PopupMenu popup = new PopupMenu(wrapper, v);
					// Reflection reaches PopupMenu's private mPopup field and calls
					// setForceShowIcon(true) on it so menu icons are drawn. If the field or method
					// is missing, the Java reflection calls throw.
					var fieldPopup = popup.Class!.GetDeclaredField("mPopup")!;
					fieldPopup!.Accessible = true;
					var popupObject = fieldPopup.Get(popup)!;
					var setForceIcons = popupObject.Class!.GetDeclaredMethod("setForceShowIcon", Java.Lang.Boolean.Type)!;
					setForceIcons.Invoke(popupObject, true);
					popup.SetOnMenuItemClickListener((adapter.ActionActivity as ChatActivity)!);
					IconHelper.PrepareMessageContextMenu(adapter.ActionActivity, popup, detailItem);
					popup.Show();
				}
			}
		}

		/// <summary>
		/// Shows a MessageInfoFragment dialog for the tapped message.
		/// </summary>
		private class InfoClicks : ClicksBase, View.IOnClickListener
		{
			internal InfoClicks(MessagesAdapter list, IMultiSelectAdapter adapter, int messageId) : base(list, adapter, messageId)
			{ }

			public void OnClick(View v)
			{
				if (adapter.ActionMode == null)
				{
					int position = GetPosition();
					var info = new MessageInfoFragment((DetailChat)list.Messages[position]);
					info.Show(adapter.ActionActivity!.SupportFragmentManager!, null);
				}
			}
		}

		/// <summary>
		/// Opens a file message. The path is rebuilt from the conversation folder and the JSON file
		/// name, not taken from ExtraDatas. A missing file shows the medium-missing notice.
		/// </summary>
		private class FileClicks : ClicksBase, View.IOnClickListener
		{
			internal FileClicks(MessagesAdapter list, IMultiSelectAdapter adapter, int messageId) : base(list, adapter, messageId)
			{ }

			public void OnClick(View v)
			{
				if (adapter.ActionMode == null)
				{
					int position = GetPosition();
					var detailItem = (list.Messages[position] as DetailChat)!;
					var mediaItem = JsonHelper.ConvertToObject<MediaItem>(detailItem.Message!)!;
					string folder = ConversationHelper.GetConversationFolder(detailItem.IsSender, true);

					if (File.Exists(Path.Combine(folder, mediaItem.Filename!)))
					{
						var share = new ShareCopyHelper();
						share.OpenFileItem(mediaItem, folder);
					}
					else
					{
						new MessagesHelper().ShowMediumNotExists();
					}
				}
			}
		}

		/// <summary>
		/// Announcements request the media from the peer, and everything else uploads its own
		/// media. On success the row is rebound at the index found before the await. This is an
		/// async void handler, so a thrown exception is not observed by any caller.
		/// </summary>
		private class UpDownClicks : ClicksBase, View.IOnClickListener
		{
			internal UpDownClicks(MessagesAdapter list, IMultiSelectAdapter adapter, int messageId) : base(list, adapter, messageId)
			{ }

			public async void OnClick(View v)
			{
				if (adapter.ActionMode == null)
				{
					int position = GetPosition();
					var detailItem = (list.Messages[position] as DetailChat)!;

					if (detailItem.Type == MessageType.Announcement)
					{
						bool ok = await ((adapter.ActionActivity as ChatActivity)!).PeerHandler.RequestMessage(detailItem);

						if (ok)
						{
							list.NotifyItemChanged(position);
						}
					}
					else
					{
						bool ok = await ((adapter.ActionActivity as ChatActivity)!).PeerHandler.UploadMediaMessage(detailItem);

						if (ok)
						{
							list.NotifyItemChanged(position);
						}
					}
				}
			}
		}

		/// <summary>
		/// Starts a GIF in place and hides the tapped Play button. OnViewDetachedFromWindow shows
		/// the button again. Unlike the other listeners, it does not check ActionMode.
		/// </summary>
		private class PlayClick : ClicksBase, View.IOnClickListener
		{
			private readonly GifImageView gifPicture;
			internal PlayClick(MessagesAdapter list, IMultiSelectAdapter adapter, GifImageView gifPicture, int messageId) : base(list, adapter, messageId)
			{
				this.gifPicture = gifPicture;
			}

			public void OnClick(View v)
			{
				v.Visibility = ViewStates.Gone;
				gifPicture.StartAnimation();
			}
		}

		/// <summary>
		/// Only picture and video messages open the gallery, and only when their local file exists.
		/// Taps on other types do nothing.
		/// </summary>
		private class ImageClicks : ClicksBase, View.IOnClickListener
		{
			internal ImageClicks(MessagesAdapter list, IMultiSelectAdapter adapter, int messageId) : base(list, adapter, messageId)
			{ }

			public void OnClick(View v)
			{
				if (adapter.ActionMode == null)
				{
					var helper = new MessagesHelper();
					int position = GetPosition();
					var detailItem = (list!.Messages[position] as DetailChat)!;

					switch (detailItem.Type)
					{
						case MessageType.Picture:
						case MessageType.Video:
							if (!File.Exists(detailItem.ExtraDatas!))
							{
								helper.ShowMediumNotExists();
								break;
							}

							var current = (CommActivity)adapter.ActionActivity!;
							// Builds the gallery item from the message and opens the gallery for
							// the current user and friend ids.
							var gItem = ConversationHelper.MediaFromMessage(detailItem);
							new CommonFunctions(adapter.ActionActivity!)!.StartGallery(adapter.ActionActivity!, current.User.Id, current.Friend.Id, gItem!, false);
							break;
					}
				}
			}
		}
	}
}
