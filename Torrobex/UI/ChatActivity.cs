/*
 * Runs the chat screen for one conversation, which can be a single friend or a group. It loads
 * pages of messages from MessagesDb into a reversed RecyclerView adapter, sends typed text and
 * queued media through peerHandler and convHelper, and records voice notes while the send button
 * is held down. Attachments come in through pickers, the camera, the crop editor and share
 * intents, and all of them go through mediaQueue into convHelper.MediasToSend. Callbacks from the
 * peer layer (new messages, state changes, typing, progress) reload or patch the list on the main
 * thread, and messagesLock serializes access to the adapter's message list. OnCreate builds the
 * views, timers and helpers, OnPostCreate sets up the gallery and handles the launch intent, and
 * OnStart starts lifetime tracking and does the first load.
 */
using System;
using System.Collections.Concurrent;
using System.Collections.Generic;
using System.IO;
using Stream = System.IO.Stream;
using System.Linq;
using System.Threading;
using System.Threading.Tasks;
using Android;
using Android.App;
using Android.Content;
using Android.Content.PM;
using Android.Content.Res;
using Android.Graphics;
using Android.Graphics.Drawables;
using Android.Media;
using Android.Net;
using Android.OS;
using Android.Runtime;
using Android.Util;
using Android.Views;
using Android.Views.Animations;
using Android.Views.InputMethods;
using Android.Widget;
using AndroidX.Activity.Result;
using AndroidX.Activity.Result.Contract;
using AndroidX.AppCompat.Widget;
using AndroidX.CoordinatorLayout.Widget;
using AndroidX.RecyclerView.Widget;
using AndroidX.ViewPager.Widget;
using Torrobex.Resources.Strings;
using Torrobex.Shared;
using Torrobex.Common;
using Torrobex.Communication;
using Torrobex.Data;
using Torrobex.Json;
using Torrobex.Logs;
using Com.Lilarcor.Cheeseknife;
using Com.Elretia.Typeface;
using Com.XW.Repo;
using HtmlAgilityPack;
using Java.IO;
using Java.Lang;
using TheArtOfDev.Edmodo.Cropper;
using Xamarin.Essentials;
using static AndroidX.Activity.Result.Contract.ActivityResultContracts;
using Exception = System.Exception;
using File = System.IO.File;
using V7View = AndroidX.AppCompat.View;
using static Android.Views.View;
using static Com.XW.Repo.BubbleSeekBar;
using static Torrobex.Shared.ConversationHelper;
using Settings = Torrobex.Data.SettingsDb;
using Uri = Android.Net.Uri;



namespace Torrobex.UI
{
    [Activity(ScreenOrientation = ScreenOrientation.Portrait, Exported = false, Label = "@string/my_name"), 
        IntentFilter(new string[] { "android.intent.action.MAIN" }), MetaData("android.support.PARENT_ACTIVITY", Value = "torrobex.Friendly.Ui.ChatListActivity")]
    internal class ChatActivity : CommActivity, IChatListner, IMultiSelectAdapter, IScrollListner, AndroidX.AppCompat.Widget.PopupMenu.IOnMenuItemClickListener, IActivityResultCallback
	{
		// Page size for message queries. RefreshList resets it to 20 after every load, and
		// RefreshAfterDeleteOrStateChanged raises it to the number of rows already shown. For
		// example, with 47 rows loaded, the next reload asks for 47 rows and then drops back to 20
		// for later pages.
		private int maxDBCount = 20;
		// Quote attached to the next outgoing message. After sending, it is cleared once the first
		// part (text or media) has gone out, so later parts carry no quote.
		private Quote quote;
		// True when the input is blank and no media is queued. In that state the send button
		// records audio instead of sending. It starts true to match the mic icon set in OnCreate.
		private bool isAudioMode = true;
		// Set while a StartWriting has been sent without a matching StopWriting, so that each
		// typing burst sends StartWriting only once.
		private bool isInInput;
		private bool showCallLog = true;
		private readonly string TAG = "ChatActivity";
		// Sharing default from settings. It is copied back into the checkbox after each send.
		private bool allowShare;
		private bool readedSound = true;
		private bool recordSound = true;
		// Path of the voice recording in progress. It is cleared once the file has been queued.
		private string recordFile;
		private bool sendedSound = true;
		private bool incomingSound = true;
		// Source path for the "save as" flow. It is set before the create-document picker is
		// launched, and cleared after the copy in OnActivityResult, whether or not the copy
		// succeeds.
		private string fileToSave;
		private int defaultLifetime;
		// Message currently being edited. It is passed to the adapter on each reload, and its
		// TimeTicks identify the edited message when the next text is sent.
		private DetailChat editItem;
		// True from touch-down to touch-up on the send button. It is checked again after the
		// awaited delays in the Down handler, so a finger lifted during those waits stops the new
		// recording at once.
		private bool isRecordStarted;
		// DateTime.MinValue (also the default value) means no recording is running. The Up handler
		// only stops and queues a recording when this value is set.
		private DateTime recordStart;
		private TextView lblLifetime;
		private MediaQueue mediaQueue;
		private CheckBox chkAllowShare;
		private LifetimeHandler lifetime;
		private LinearLayout galleryView;
		// Single-permit semaphore that serializes the database reads and writes of the adapter's
		// message list made by the async callbacks.
		private readonly SemaphoreSlim messagesLock = new SemaphoreSlim(1, 1);
		private BubbleSeekBar edtLifetime;
		private PickerFileType currentType;
		private ConversationHelper convHelper;
		// Two-second one-shot timer, restarted on every keystroke. When it fires, the typing
		// indicator is stopped.
		private System.Timers.Timer inputTimer;
		// One-second repeating timer that refreshes the elapsed-time label while recording.
		private System.Timers.Timer recordTimer;
		// Photo-picker launcher registered in OnCreate. Its picks arrive in
		// OnActivityResult(Java.Lang.Object).
		private ActivityResultLauncher pickMedia;
		private LinearLayoutManager layoutManager;
		private MessageGalleryAdapter galleryAdapter;
		private MessagesOnScrollListener onScrollListner;
		// Cache from member id to display name, used for the group typing status so that only the
		// first event for each member queries FriendsDb.
		private ConcurrentDictionary<string, string> writerNames;

		// These readonly view fields are assigned through the InjectView attribute from the given
		// layout ids, not in code.
		[InjectView(Resource.Id.edt_quote)]
		private readonly QuoteView edtQuote;
		[InjectView(Resource.Id.btn_send)]
		private readonly ImageButton btnSend;
		[InjectView(Resource.Id.edt_chat)]
		private readonly MimeEditText edtChat;
		[InjectView(Resource.Id.btn_camera)]
		private readonly ImageButton btnCamera;
		[InjectView(Resource.Id.btn_settings)]
		private readonly ImageButton btnSettings;
		[InjectView(Resource.Id.settings_view)]
		private readonly LinearLayout settingsView;

		// Returns true only when the adapter holds no messages and the user is no longer a member
		// of the group. The membership query runs only when the list is empty. Callers close the
		// activity on true.
		private async Task<bool> IsEmptyGroup()
		{
			bool result = (Adapter as MessagesAdapter).Messages.Count == 0;
			if (result)
			{
				result = !await GroupsDb.AmIAGroupMember(userId, friendId);
			}
			return result;
		}

		// Hands the chosen items, together with this conversation's id, to
		// SelectFunctions.StartSelect.
		private void ForwardMessage(HashSet<ForwardItem> forwardMessages)
		{
			new SelectFunctions().StartSelect(this, friendId, forwardMessages);
		}

		// Share and copy are shown only when exactly one message is selected, that message was
		// sent by the user or allows sharing with no lifetime, and ShareCopyHelper accepts it. For
		// example, a received message with AllowShare true and Lifetime 30 hides both items.
		private void CheckShareItems()
		{
			var shareItem = actionMenu.FindItem(Resource.Id.action_share);
			var copyItem = actionMenu.FindItem(Resource.Id.action_copy);
			bool visible = false;
			if (Adapter.SelectedCount == 1)
			{
				var selectedItems = (Adapter as MessagesAdapter).SelectedMessages;
				if (selectedItems.Count == 1)
				{
					if ((selectedItems[0].AllowShare && selectedItems[0].Lifetime == 0) || selectedItems[0].IsSender)
					{
						visible = ShareCopyHelper.IsAllowedItem(selectedItems[0]);
					}
				}
			}
			shareItem.SetVisible(visible);
			copyItem.SetVisible(visible);
		}

		// Reloads without clearing notifications, sending read receipts or scrolling.
		private void PeerHandlerOnRefreshList()
		{
			RefreshList(false, false, false);
		}

		// Keeps every row loaded so far and the first visible position across a reload. The
		// position is read before RefreshList replaces the list.
		private void RefreshAfterDeleteOrStateChanged()
		{
			maxDBCount = (Adapter as MessagesAdapter).Messages.Count;
			int pos = layoutManager.FindFirstVisibleItemPosition();
			RefreshList(false, false, false);
			List.ScrollToPosition(pos);
		}

		// The two flags act independently. showMaxMessage shows the "too many images" toast, while
		// refresh redraws the strip, hides it when the queue is empty and re-evaluates the send
		// button mode.
		private void UpdateGallery(bool showMaxMessage, bool refresh)
		{
			if (showMaxMessage)
			{
				MessagesHelper.ToastMaxImagesToSend();
			}
			if (refresh)
			{
				galleryAdapter.UpdateGallery(convHelper.MediasToSend);
				galleryView.Visibility = convHelper.MediasToSend.Count == 0 ? ViewStates.Gone : ViewStates.Visible;
				CheckButtonMode();
			}
		}

		// The flag returned by mediaQueue decides whether the toast is shown, and the strip is
		// redrawn only if the queue grew. For example, going from 2 to 4 items redraws, while
		// staying at 2 does not.
		private async Task HandleMediasToSend()
		{
			int oldMediaCount = convHelper.MediasToSend.Count;

			bool refresh = await mediaQueue.HandleMediasToSend(Intent);

			UpdateGallery(refresh, convHelper.MediasToSend.Count > oldMediaCount);
		}

		// Content inserted into the input field through MimeEditText is queued as a picture, using
		// the same toast and redraw rule as the other add paths.
		private async void ChatMimeContent(string uri)
		{
			bool refresh = false;
			int oldImageCount = convHelper.MediasToSend.Count;

			refresh = await mediaQueue.AddUriToMedias(uri, string.Empty, MessageType.Picture, true, true, refresh);

			UpdateGallery(refresh, convHelper.MediasToSend.Count > oldImageCount);
		}

		// Main reload. When sendReaded is set and the app is visible, read receipts go out first.
		// Then, under the lock, up to maxDBCount messages are loaded from offset 0. The empty-chat
		// placeholder is shown or hidden, the adapter's list is replaced, and the list either
		// scrolls to position 0 or restores its saved scroll state. Afterwards the lifetime
		// handler gets the new list, notifications are optionally removed, and a group the user
		// has left that has no messages closes the screen.
		private async void RefreshList(bool removeNotifications, bool sendReaded, bool scrollToDown = false)
		{
			if (user != null && friend != null)
			{
				if (sendReaded && Globals.AppVisible)
				{
					await peerHandler.SendAllReaded();
				}

				await messagesLock.WaitAsync();
				try
				{
					List<DetailChat> messages = await MessagesDb.GetChatMessages(user, friend, showCallLog, !sendReaded && Globals.AppVisible, maxDBCount, 0);
					// Any larger page requested by RefreshAfterDeleteOrStateChanged applies to
					// this one load only.
					maxDBCount = 20;
					MainThread.BeginInvokeOnMainThread(() =>
					{
						LinearLayout layout = FindViewById<LinearLayout>(Resource.Id.layout_no_media);
						layout.Visibility = messages.Count == 0 ? ViewStates.Visible : ViewStates.Gone;
						if (messages.Count > 0)
						{
							(Adapter as ISrollAdapter).HasElementsInDb = true;
						}
						else
						{
							var lh = new ListHelper();
							lh.SetNoMedia(layout, GlobalResources.EmptyChat, GoogleMaterial.Icon.GmdChat);
						}
					});
					(Adapter as MessagesAdapter).EditItem = editItem;
					(Adapter as MessagesAdapter).Messages = messages.ToList<ILifetimeItem>();
					MainThread.BeginInvokeOnMainThread(() =>
					{
						// Position 0 is drawn at the bottom because the layout manager is
						// reversed. The scroll state is saved only when there will be no jump to
						// the bottom.
						var pos = scrollToDown ? null : List.GetLayoutManager().OnSaveInstanceState();
						Adapter.NotifyDataSetChanged();
						if (scrollToDown)
						{
							List.ScrollToPosition(0);
						}
						else
						{
							if (pos != null)
							{
								List.GetLayoutManager().OnRestoreInstanceState(pos);
							}
						}
					});
				}
				catch (Exception exp)
				{
					LogHelper.Debug($"{TAG} - RefreshList", exp.Message);
				}
				finally
				{
					messagesLock.Release();
				}
				// Runs after the lock is released, over whatever list the adapter now holds, so
				// that expiring items are tracked.
				lifetime.HandleMessagesLifetime((Adapter as MessagesAdapter).Messages);
				if (removeNotifications)
				{
					Globals.Notify.RemoveAllNotifications(userId, friendId, friend.IsGroup, peerHandler);
				}
				// A group the user has left whose history is empty has nothing to show, so the
				// activity finishes.
				if (friend.IsGroup && await IsEmptyGroup())
				{
					this.Finish();
				}
			}
		}

		// Sounds play only in RingerMode.Normal, so silent and vibrate modes stay quiet.
		private void PlaySound(int soundRes)
		{
			var am = (AudioManager)GetSystemService(Context.AudioService);
			if (am.RingerMode == RingerMode.Normal)
			{
				MediaHandler.Instance.Play(soundRes);
			}
		}

		// The quote is built asynchronously from the message and then shown in the quote view
		// above the input.
		private async void CreateQuote(DetailChat message)
		{
			quote = await ConversationHelper.CreateQuote(message);
			edtQuote.SetQuote(quote, true);
		}

		// Called when the quote view reports removal. It clears the quote and then lets the view
		// reflect that.
		private void RemoveQuote()
		{
			quote = null;
			HideQuote();
		}

		// Passes the current quote, which may be null, so the view shows or clears it to match.
		private void HideQuote()
		{
			edtQuote.SetQuote(quote, true);
		}

		// Sends the typed text and all queued media as one numbered series. Whitespace and HTML
		// tags are stripped, and the text is checked again because stripping can leave nothing.
		// The lifetime and sharing values are read from the controls, then the controls are reset
		// to their defaults. The text goes first as part 1, and the media continue from the next
		// number. For example, text plus 3 images gives partCount 4, with the text sent as 1 of 4
		// and the media starting at 2.
		private async void SendButtonClick(object sender, EventArgs e)
		{
			if (!string.IsNullOrWhiteSpace(edtChat.Text) || convHelper.MediasToSend.Count > 0)
			{
				string text = ConversationHelper.RemoveHTMLTags(edtChat.Text.Trim());
				if (!string.IsNullOrWhiteSpace(text) || convHelper.MediasToSend.Count > 0)
				{
					// The values read here apply to this send only. The controls go back to the
					// defaults from ReadSettings right after.
					int lifetime = edtLifetime.Progress;
					edtLifetime.SetProgress(defaultLifetime);
					bool allowShare = chkAllowShare.Checked;
					chkAllowShare.Checked = this.allowShare;
					peerHandler.StopWriting();
					btnSend.Enabled = false;
					LinearLayout sendProgress = FindViewById<LinearLayout>(Resource.Id.send_progress);
					sendProgress.Visibility = ViewStates.Visible;
					// currentPart counts up across the text and media, so each part knows its
					// place in the series.
					int currentPart = 1;
					DetailChat editedMessage = editItem;
					editItem = null;
					int partCount = convHelper.MediasToSend.Count;
					if (!string.IsNullOrWhiteSpace(text))
					{
						partCount++;
						inputTimer.Stop();
						isInInput = false;
						TextMessage message = new TextMessage
						{
							Text = text,
							Links = await UrlHelper.GetOGDatas(text)
						};
						string data = JsonHelper.ConvertToJson(message, false, false);
						// For an edit, the original TimeTicks and the current UTC ticks are sent.
						// A new message sends 0 for both.
						peerHandler.SendMessage(data, MessageType.Text, quote,
							editedMessage == null ? 0 : editedMessage.TimeTicks,
							editedMessage == null ? 0 : DateTime.UtcNow.Ticks,
							allowShare, lifetime, partCount, currentPart);
						quote = null;
						currentPart++;
					}
					// Clearing the text raises ChatTextChanged, which re-evaluates the button
					// mode.
					edtChat.Text = string.Empty;
					if (convHelper.MediasToSend.Count > 0)
					{
						// Media use any quote still set here, which happens only when no text was
						// sent.
						await convHelper.SendMedias(peerHandler, quote, true, allowShare, lifetime, false, partCount, currentPart);
						quote = null;
						galleryAdapter.UpdateGallery(convHelper.MediasToSend);
						galleryView.Visibility = ViewStates.Gone;
					}
					HideQuote();
					CheckButtonMode();
					sendProgress.Visibility = ViewStates.Gone;
					btnSend.Enabled = true;
					edtChat.RequestFocus();
				}
			}
		}

		// Callback from LifetimeHandler. It patches only the affected row, by passing a JSON
		// LifetimeInfo payload in Lifetime mode to NotifyItemChanged instead of rebinding the
		// whole list.
		private async void LifetimeItemHandled(int index, int lifetime, bool expired)
		{
			await messagesLock.WaitAsync();
			try
			{
				MainThread.BeginInvokeOnMainThread(() =>
				{
					LifetimeInfo lf = new LifetimeInfo
					{
						Lifetime = lifetime,
						Mode = ItemRefreshMode.Lifetime
					};
					Adapter.NotifyItemChanged(index, JsonHelper.ConvertToJson(lf, false, false));
				});
			}
			catch (Exception exp)
			{
				LogHelper.Debug($"{TAG} - LifetimeItemHandled", exp.Message);
			}
			finally
			{
				messagesLock.Release();
			}
		}

		// Appends the next page at the given offset. Offset 0 is ignored because RefreshList loads
		// that page. A page shorter than maxDBCount marks the database as exhausted. For example,
		// with 20 rows loaded, offset 20 and 12 results, HasElementsInDb becomes false and rows 20
		// to 31 are inserted.
		public async Task AddNewItems(int offset)
		{
			if (offset != 0)
			{
				await messagesLock.WaitAsync();
				try
				{
					List<DetailChat> newItems = await MessagesDb.GetChatMessages(user, friend, showCallLog, false, maxDBCount, offset);
					MainThread.BeginInvokeOnMainThread(() =>
					{
						if (newItems.Count < maxDBCount)
						{
							(Adapter as ISrollAdapter).HasElementsInDb = false;
						}
						if (newItems.Count > 0)
						{
							int position = Adapter.ItemCount;
							(Adapter as MessagesAdapter).Messages.AddRange(newItems);
							Adapter.NotifyItemRangeInserted(position, newItems.Count);
							lifetime.HandleMessagesLifetime((Adapter as MessagesAdapter).Messages);
						}
					});
				}
				catch (Exception exp)
				{
					LogHelper.Debug($"{TAG} - AddNewItems", exp.Message);
				}
				finally
				{
					messagesLock.Release();
				}
			}
		}

		// Shows a red toast from ChatResources.DesktopOn on the main thread.
		public void OnDesktop()
		{
			MainThread.BeginInvokeOnMainThread(() =>
			{
				ShowToastMessage(ChatResources.DesktopOn, true, 0, MessageColor.Red);
			});
		}

		// Ends any multi-select action mode before the list is replaced. The sound plays only when
		// both the incoming-sound setting and the flag are set, the status line is cleared, and
		// the reload sends read receipts and scrolls to position 0.
		public void OnNewMessage(bool playNotification)
		{
			ActionMode?.Finish();
			MainThread.BeginInvokeOnMainThread(() =>
			{
				if (incomingSound & playNotification)
				{
					PlaySound(Resource.Raw.GetMess);
				}
				SetStatus(string.Empty, "");
			});
			RefreshList(false, true, true);
		}

		// Chooses whether to ring based on the new state. Sent follows the sent-sound setting,
		// Readed follows the read-sound setting, NotExisting never rings, and any other state
		// rings when the flag allows. The list is then reloaded in place, and NotExisting also
		// shows its own message.
		public void OnMessageStateChanged(MessageState state, bool playNotification)
		{
			bool canBell = true;
			switch (state)
			{
				case MessageState.Sent:
					canBell = sendedSound;
					break;
				case MessageState.Readed:
					canBell = readedSound;
					break;
				case MessageState.NotExisting:
					canBell = false;
					break;
			}
			if (canBell & playNotification)
			{
				PlaySound(Resource.Raw.OutMess);
			}
			MainThread.BeginInvokeOnMainThread(() =>
			{
				RefreshAfterDeleteOrStateChanged();
				if (state == MessageState.NotExisting)
				{
					MessagesHelper mh = new MessagesHelper();
					mh.ShowMessageNotExisting();
				}
			});
		}

		// Always reports true.
		public bool IsReaded()
		{
			return true;
		}

		// Handles only Ok results. Request code 203 is read as a crop result through
		// CropImage.GetActivityResult, and every other code is cast to ActivityResults.
		protected override async void OnActivityResult(int requestCode, [GeneratedEnum] Android.App.Result resultCode, Intent data)
		{
			if (resultCode == Android.App.Result.Ok)
			{
				if (requestCode == 203)
				{
					var result = CropImage.GetActivityResult(data);
					bool refresh = await mediaQueue.AddUriToMedias(result.Uri, string.Empty, MessageType.Picture, true, false, false);
					// When mediaQueue's flag is true, only the limit toast appears. Otherwise the
					// strip is redrawn.
					UpdateGallery(refresh, !refresh);
				}
				else
				{
					var ar = (ActivityResults)requestCode;
					switch (ar)
					{
						case ActivityResults.Settings:
							// Settings may have changed sounds, call-log display or defaults, so
							// they are read again before reloading.
							ReadSettings();
							RefreshList(false, false, false);
							break;
						case ActivityResults.EditGroup:
							bool isEmpty = await IsEmptyGroup();
							if (isEmpty)
							{
								this.Finish();
							}
							else
							{
								friend = await FriendsDb.GetFriendProfile(userId, friendId);
								SetProfile();
							}
							break;
						case ActivityResults.PlacePickerRequest:
							string geoLocation = data?.GetStringExtra(ActivityConsts.GEOLOCATION);
							if (!string.IsNullOrWhiteSpace(geoLocation))
							{
								// The location goes out as a single part 1 of 1, using the default
								// sharing and lifetime values rather than the controls.
								peerHandler.SendMessage(geoLocation, MessageType.Location, null, 0, 0,
								allowShare, defaultLifetime, 1, 1);
							}
							break;
						case ActivityResults.Gallery:
							ChatResult res = JsonHelper.ConvertToObject<ChatResult>(data.GetStringExtra(ActivityConsts.CHATRESULT));
							if (res != null)
							{
								if (res.MessageDeleted || res.LifetimeChanged)
								{
									RefreshAfterDeleteOrStateChanged();
								}
								if (res.OpenMediaList)
								{
									StartMediaList();
								}
							}
							break;
						case ActivityResults.SaveAs:
							if (!string.IsNullOrWhiteSpace(fileToSave))
							{
								try
								{
									// Copies the saved source file into the document the user
									// created. Any failure is shown as a toast with the exception
									// message.
									using (Stream outputSteam = ContentResolver.OpenOutputStream(data.Data))
									{
										if (outputSteam != null)
										{
											using (Stream inputStream = File.OpenRead(fileToSave))
											{
												await inputStream.CopyToAsync(outputSteam);
											}
										}
									}
								}
								catch (Exception exp)
								{
									MessagesHelper.ShowMessageToast(exp.Message);
								}
								fileToSave = string.Empty;
							}
							break;
						default:
							// Any other code, for example the audio chooser's SelectAudioFiles, is
							// treated as picked content to queue.
							await HandleItemsToSend(data);
							break;
					}
				}
			}
		}

		// Only the first grant result is checked. On a grant, the action that asked for the
		// permission is resumed. A microphone grant starts nothing, so recording begins on the
		// next press.
		public override void OnRequestPermissionsResult(int requestCode, string[] permissions, [GeneratedEnum] Permission[] grantResults)
		{
			base.OnRequestPermissionsResult(requestCode, permissions, grantResults);
			if (grantResults.Length > 0 && grantResults[0] == Permission.Granted)
			{
				switch ((PermissionResults)requestCode)
				{
					case PermissionResults.Microphone:
						break;
					case PermissionResults.Disk:
						// Uses the picker type remembered by StartFileManager before it requested
						// the permission.
						StartFilePicker(currentType);
						break;
					case PermissionResults.Video:
						StartVideoCamera();
						break;
					case PermissionResults.Camera:
						StartPhotoCamera();
						break;
					case PermissionResults.ForgroundLocation:
						StartPlacePicker();
						break;
				}
			}
		}

		private void AudioPickerAction()
		{
			StartFileManager(PickerFileType.Audio);
		}

		private void ImagePickerAction()
		{
			StartFileManager(PickerFileType.Image);
		}

		private void VideoPickerAction()
		{
			StartFileManager(PickerFileType.Video);
		}

		private void FilePickerAction()
		{
			StartFileManager(PickerFileType.File);
		}

		// Picks the permission for the picker. Below Android 13 (Tiramisu), every type needs
		// ReadExternalStorage. From 13 on, audio, images and video use their own media
		// permissions, and plain files use ManageExternalStorage. For files, the picker starts
		// without any permission check. For example, images on Android 13 check ReadMediaImages.
		private void StartFileManager(PickerFileType type)
		{
			string perm = Manifest.Permission.ReadExternalStorage;
			if (Build.VERSION.SdkInt >= BuildVersionCodes.Tiramisu)
			{
				switch (type)
				{
					case PickerFileType.File:
						perm = Manifest.Permission.ManageExternalStorage;
						break;
					case PickerFileType.Audio:
						perm = Manifest.Permission.ReadMediaAudio;
						break;
					case PickerFileType.Image:
						perm = Manifest.Permission.ReadMediaImages;
						break;
					case PickerFileType.Video:
						perm = Manifest.Permission.ReadMediaVideo;
						break;
				}
			}
			if (perm == Android.Manifest.Permission.ManageExternalStorage || PermissionsRequests.HasPermission(this, perm))
			{
				StartFilePicker(type);
			}
			else
			{
				// Remembered so that OnRequestPermissionsResult can open the same picker after the
				// grant.
				currentType = type;
				PermissionsRequests.RequestPermission(this, perm, GlobalResources.PermissionDisk, PermissionResults.Disk);
			}
		}
		// Both cameras need the Camera permission. The request code records which camera to open
		// once it is granted.
		private void StartRecording(bool video)
		{
			if (!PermissionsRequests.HasPermission(this, Manifest.Permission.Camera))
			{
				PermissionsRequests.RequestPermission(this, Manifest.Permission.Camera, GlobalResources.PermissionCamera, video ? PermissionResults.Video : PermissionResults.Camera);
			}
			else
			{
				if (video)
				{
					StartVideoCamera();
				}
				else
				{
					StartPhotoCamera();
				}
			}
		}

		private void VideoAction()
		{
			StartRecording(true);
		}

		private void PhotoAction()
		{
			StartRecording(false);
		}

		// Opens a submenu with separate image, video and audio pickers.
		private void GalleryAction()
		{
			MessagesHelper mh = new MessagesHelper();
			mh.CreateGalleryMenu(this, ImagePickerAction, VideoPickerAction, AudioPickerAction);
		}

		private void LocationAction()
		{
			if (PermissionsRequests.HasLocationPermission(this))
			{
				StartPlacePicker();
			}
			else
			{
				PermissionsRequests.RequestLocationPermission(this, GlobalResources.PermissionLocation);
			}
		}

		// Handles toolbar actions. Leaving a group asks for confirmation, removes the user from
		// the group, tells peers, clears the status line, and closes the screen if the group is
		// now empty.
		public override bool OnOptionsItemSelected(IMenuItem item)
		{
			CommonFunctions cf = new CommonFunctions(this);
			switch (item.ItemId)
			{
				case Resource.Id.action_galerry:
					StartMediaList();
					return true;
				case Resource.Id.action_show_profile:
					cf.StartFriendActivity(friendId);
					return true;
				case Resource.Id.action_leave_group:
					MessagesHelper mh = new MessagesHelper();
					mh.OnYes += async () =>
					{
						await GroupsDb.RemoveMemberFromGroup(userId, userId, friendId, DateTime.UtcNow.Ticks, true, false);
						peerHandler.SendNoLongerInGroup();
						SetStatus(string.Empty, "");
						if (await IsEmptyGroup())
						{
							this.Finish();
						}
					};
					mh.AskRemoveFromGroup();
					return true;
				case Resource.Id.action_edit_group:
					cf.StartEditGroup(this, friendId, friend.Broadcast);
					return true;
				case Resource.Id.action_settings:
					cf.StartSettings(this, "ConversationsFragment");
					return true;
				case Resource.Id.action_create_shortcut:
					cf.CreateChatShortcut(userId, friend);
					return true;
			}
			return base.OnOptionsItemSelected(item);
		}

		// Handles the popup menu of a single message. The message travels as JSON in the item's
		// Intent extra, and nothing happens if that extra is missing or does not parse. Unknown
		// ids fall through to OnOptionsItemSelected, and handled ones return true.
		public bool OnMenuItemClick(IMenuItem item)
		{
			if (!string.IsNullOrWhiteSpace(item.Intent?.GetStringExtra(ActivityConsts.MESSAGEITEM)))
			{
				DetailChat message = JsonHelper.ConvertToObject<DetailChat>(item.Intent.GetStringExtra(ActivityConsts.MESSAGEITEM));
				if (message != null)
				{
					ShareCopyHelper ssh = new ShareCopyHelper();
					switch (item.ItemId)
					{
						case Resource.Id.action_copy:
							ssh.CopyChatItem(this, message);
							break;
						case Resource.Id.action_share:
							ssh.ShareChatItem(this, message);
							break;
						case Resource.Id.action_quote:
							CreateQuote(message);
							break;
						case Resource.Id.action_delete:
							MessagesHelper mh1 = new MessagesHelper();
							mh1.OnYes += async () =>
							{
								string userId = this.userId;
								string friendId = this.friendId;
								bool is_group = friend.IsGroup;
								List<DetailChat> messagesToDelete = new List<DetailChat> { message };
								bool deleted = await ConversationHelper.DeleteMessages(userId, friendId, is_group, messagesToDelete);
								if (deleted)
								{
									RefreshAfterDeleteOrStateChanged();
									MessagesHelper.ShowMessagesDeleted(1);
								}
							};
							mh1.AskDeleteMessages(1);
							break;
						case Resource.Id.action_forward:
							List<DetailChat> forwardMessages1 = new List<DetailChat> { message };
							var forwardMessages = GetForwardableMessages(forwardMessages1, out bool hasFiles);
							ForwardMessage(forwardMessages);
							break;
						case Resource.Id.action_save_as:
							// "Save as" needs ExtraDatas to name an existing file and the message
							// body to parse as a MediaItem. Its Original name supplies the MIME
							// type and the suggested title.
							if (!string.IsNullOrWhiteSpace(message.ExtraDatas) && File.Exists(message.ExtraDatas))
							{
								MediaItem mi = JsonHelper.ConvertToObject<MediaItem>(message.Message);
								if (mi != null)
								{
									fileToSave = message.ExtraDatas;
									Intent intent = new Intent(Intent.ActionCreateDocument);
									intent.AddCategory(Intent.CategoryOpenable);
									intent.SetType(MimeTypes.GetMimeType(mi.Original));
									intent.PutExtra(Intent.ExtraTitle, mi.Original);
									StartActivityForResult(intent, (int)ActivityResults.SaveAs);
								}
							}
							break;
						case Resource.Id.action_edit:
							// The reload passes editItem to the adapter. The message's text is
							// then loaded into the input, with the cursor at the end and the
							// keyboard shown.
							editItem = message;
							RefreshAfterDeleteOrStateChanged();
							edtChat.Text = ConversationHelper.GetMessage(editItem.Message, false).Text;
							edtChat.SetSelection(edtChat.Text.Length);
							edtChat.RequestFocus();
							InputMethodManager imm = (InputMethodManager)GetSystemService(Context.InputMethodService);
							imm.ShowSoftInput(edtChat, ShowFlags.Implicit);
							break;
						default:
							return base.OnOptionsItemSelected(item);
					}
				}
			}
			return true;
		}

		// Handles the multi-select action bar. Share and copy need exactly one selected message.
		// Forward shows a "cannot share" message when nothing is forwardable, and asks first when
		// the forwardable set contains files. Delete removes SelectedAllMessages after
		// confirmation and ends the mode. Other ids return false.
		public override bool OnActionItemClicked(V7View.ActionMode mode, IMenuItem item)
		{
			MessagesHelper mh = new MessagesHelper();
			switch (item.ItemId)
			{
				case Resource.Id.action_share:
					var selectedItems = (Adapter as MessagesAdapter).SelectedMessages;
					if (selectedItems.Count == 1)
					{
						ShareCopyHelper ssh = new ShareCopyHelper();
						ssh.ShareChatItem(this, selectedItems[0]);
					}
					return true;
				case Resource.Id.action_copy:
					selectedItems = (Adapter as MessagesAdapter).SelectedMessages;
					if (selectedItems.Count == 1)
					{
						ShareCopyHelper ssh = new ShareCopyHelper();
						ssh.CopyChatItem(this, selectedItems[0]);
					}
					return true;
				case Resource.Id.action_forward:
					if (Adapter.SelectedCount > 0)
					{
						var selectedMessages = ((Adapter as MessagesAdapter).SelectedMessages);
						var forwardMessages = ConversationHelper.GetForwardableMessages(selectedMessages, out bool hasFiles);
						if (forwardMessages.Count == 0)
						{
							mh.ShowMessageCannotShared();
						}
						else
						{
							if (!hasFiles)
							{
								ForwardMessage(forwardMessages);
							}
							else
							{
								mh.OnYes += () =>
								{
									ForwardMessage(forwardMessages);
								};
								mh.AskShareOtherMessages();
							}
						}
					}
					return true;
				case Resource.Id.action_delete:
					if (Adapter.SelectedCount > 0)
					{
						mh.OnYes += async () =>
						{
							List<DetailChat> messagesToDelete = ((Adapter as MessagesAdapter).SelectedAllMessages);
							bool deleted = await ConversationHelper.DeleteMessages(userId, friendId, friend.IsGroup, messagesToDelete);
							if (deleted)
							{
								RefreshAfterDeleteOrStateChanged();
								MessagesHelper.ShowMessagesDeleted(messagesToDelete.Count);
							}
							mode.Finish();
						};
						mh.AskDeleteMessages(Adapter.SelectedCount);
					}
					return true;
			}
			return false;
		}

		// After the base handling, which may start selection, the share and copy items are updated
		// while an action mode exists.
		public override void OnLongPress(MotionEvent e)
		{
			base.OnLongPress(e);
			if (ActionMode != null)
			{
				CheckShareItems();
			}
		}

		// A tap the base handled may have changed the selection, so the share and copy items are
		// checked again.
		public override bool OnSingleTapUp(MotionEvent e)
		{
			bool result = base.OnSingleTapUp(e);
			if (result)
			{
				CheckShareItems();
			}
			return result;
		}

		// Applies to one-to-one chats only. It finds the row by message type, TimeTicks and sender
		// flag, then posts a payload in Progress mode for that row. A message not currently loaded
		// gives -1, and nothing is redrawn.
		public async void OnProgress(MessageType type, long timeTicks, bool isSender)
		{
			if (!friend.IsGroup)
			{
				await messagesLock.WaitAsync();
				try
				{
					int messageIndex = (Adapter as MessagesAdapter).Messages.FindIndex(i =>
					(i as DetailChat).Type == type &&
					(i as DetailChat).TimeTicks == timeTicks &&
					i.IsSender == isSender);
					if (messageIndex != -1)
					{
						MainThread.BeginInvokeOnMainThread(() =>
						{
							LifetimeInfo lf = new LifetimeInfo
							{
								Mode = ItemRefreshMode.Progress
							};
							Adapter.NotifyItemChanged(messageIndex, JsonHelper.ConvertToJson(lf, false, false));
						});
					}
				}
				catch (Exception exp)
				{
					LogHelper.Debug($"{TAG} - OnProgress", exp.Message);
				}
				finally
				{
					messagesLock.Release();
				}
			}
		}

		// Returns this activity as the host for the multi-select adapter.
		public AndroidX.AppCompat.App.AppCompatActivity ActionActivity => this;

		// Has no body, so clicks reported through this method do nothing.
		public void OnClick(View v, int position)
		{
		}

		// Receives the results of the pickMedia launcher as a JavaList of Uris. Each one is queued
		// with a type derived from its MIME type, and the flag returned by each call is passed
		// into the next.
		public async void OnActivityResult(Java.Lang.Object p0)
		{
			if (p0 is JavaList picked)
			{
				bool refresh = false;
				int oldImageCount = convHelper.MediasToSend.Count;
				foreach (Uri uri in picked)
				{
					refresh = await mediaQueue.AddUriToMedias(uri, string.Empty, ifUIHelper.GetMediaType(ContentResolver.GetType(uri)), false, refresh, false);
				}
				UpdateGallery(refresh, convHelper.MediasToSend.Count > oldImageCount);
			}
		}

		// Group owner and membership are queried only for groups. Then IconHelper builds the menu
		// to match.
		private async void CreateOptionsMenu(IMenu menu)
		{
			bool isGroupOwner = friend.IsGroup && await GroupsDb.IsGroupOwner(userId, friendId);
			bool isMember = friend.IsGroup && await GroupsDb.AmIAGroupMember(userId, friendId);
			IconHelper.PrepareChatMenu(this, menu, friend.IsGroup, friend.Broadcast, friend.IsGroup && isGroupOwner, friend.IsGroup && isMember);
		}

		// Shows the time since recordStart, formatted with Globals.Timeformat.
		private void ShowRecordSeconds()
		{
			TextView labelRecodTime = this.FindViewById<TextView>(Resource.Id.text_recording_time);
			TimeSpan ts = DateTime.UtcNow - recordStart;
			labelRecodTime.Text = ts.ToString(Globals.Timeformat);
		}

		// System.Timers.Timer raises Elapsed on a thread-pool thread, so the label update is
		// posted to the main thread.
		private void RecordTimerElapsed(object sender, System.Timers.ElapsedEventArgs e)
		{
			MainThread.BeginInvokeOnMainThread(ShowRecordSeconds);
		}

		// Drives press-and-hold voice recording, but only in audio mode. Setting Handled to true
		// consumes the touch so SendButtonClick does not fire. In text mode the touch is left
		// unhandled and the click sends.
		private async void SendButtonTouch(object sender, TouchEventArgs e)
		{
			bool handled = false;
			if (isAudioMode)
			{
				var inputContainer = this.FindViewById(Resource.Id.input_container);
				var audioContainer = this.FindViewById(Resource.Id.audio_container);
				var audioMic = FindViewById<ImageView>(Resource.Id.image_mic);
				switch (e.Event.Action)
				{
					case MotionEventActions.Down:
						{
							// Marks the press before the awaited sound and delay, so the Up
							// handler can cancel the recording while those waits are still
							// running.
							isRecordStarted = true;
							handled = true;
							if (!PermissionsRequests.HasPermission(this, Android.Manifest.Permission.RecordAudio))
							{
								PermissionsRequests.RequestPermission(this, Manifest.Permission.RecordAudio, GlobalResources.PermissionMicrophone, PermissionResults.Microphone);
							}
							else
							{
								MessagesHelper mh = new MessagesHelper();
								if (recordSound)
								{
									// The start sound and the one-second pause run before
									// recording, which keeps the sound out of the file.
									await MediaHandler.Instance.PlayAndWait(Resource.Raw.Record);
								}
								await Task.Delay(1000);
								recordFile = convHelper.CreateAudioRecordFilename();
								if (!MediaHandler.Instance.Record(this, recordFile))
								{
									mh.ShowMessageRecordError();
								}
								else
								{
									// If the finger was lifted during the waits, recordStart is
									// still MinValue, so the Up handler did nothing. The recording
									// is stopped here instead, with a hold-down hint.
									if (!isRecordStarted)
									{
										MediaHandler.Instance.StopRecord();
										MessagesHelper.ShowHoldDownToRecord();
									}
									else
									{
										recordStart = DateTime.UtcNow;
										ShowRecordSeconds();
										recordTimer.Start();
										inputContainer.Visibility = ViewStates.Invisible;
										audioContainer.Visibility = ViewStates.Visible;
										// Fades the mic from fully opaque to transparent over 1000
										// ms, reversing each time. A RepeatCount of -1 repeats it
										// without end until ClearAnimation.
										var animation = new AlphaAnimation(1.0f, 0.0f)
										{
											Duration = 1000,
											RepeatMode = RepeatMode.Reverse,
											RepeatCount = -1,
											Interpolator = new LinearInterpolator()
										};
										audioMic.StartAnimation(animation);
									}
								}
							}
							break;
						}
					case MotionEventActions.Up:
						{
							isRecordStarted = false;
							handled = true;
							recordTimer.Stop();
							// Only a recording that actually started has a set recordStart.
							// Resetting it to MinValue first keeps a second Up event from stopping
							// the recording twice.
							if (recordStart != DateTime.MinValue)
							{
								recordStart = DateTime.MinValue;
								audioContainer.Visibility = ViewStates.Gone;
								inputContainer.Visibility = ViewStates.Visible;
								audioMic.ClearAnimation();
								MediaHandler.Instance.StopRecord();
								if (recordSound)
								{
									MediaHandler.Instance.Play(Resource.Raw.Record);
								}
								if (File.Exists(recordFile))
								{
									bool refresh = false;
									// The finished file is queued as audio and then drawn or
									// toasted according to the returned flag.
									refresh = await mediaQueue.AddUriToMedias(recordFile, string.Empty, MessageType.Audio, false, true, refresh);
									recordFile = string.Empty;
									UpdateGallery(refresh, !refresh);
								}
							}
							break;
						}
				}
			}
			e.Handled = handled;
		}

		// Audio mode holds when the input is blank and no media is queued. The views change only
		// when the mode flips. Entering audio mode also closes the settings panel, and the buttons
		// and icon switch between camera with mic and settings with send.
		private void CheckButtonMode()
		{
			bool oldAudioMode = isAudioMode;
			isAudioMode = string.IsNullOrWhiteSpace(edtChat.Text) 
						&& convHelper.MediasToSend.Count == 0;
			if (isAudioMode != oldAudioMode)
			{
				if (isAudioMode)
				{
					settingsView.Visibility = ViewStates.Gone;
				}
				btnCamera.Visibility = isAudioMode ? ViewStates.Visible : ViewStates.Gone;
				btnSettings.Visibility = isAudioMode ? ViewStates.Gone : ViewStates.Visible;
				btnSend.SetImageDrawable(IconHelper.Drawable(this, isAudioMode ? GoogleMaterial.Icon.GmdMic : GoogleMaterial.Icon.GmdSend, 22, Android.Resource.Color.White, 0));
			}
		}

		// OnPostCreate calls this with true to create the adapter. Configuration changes call it
		// with false to reuse the same adapter and its queued items. The grid has 10 columns in
		// landscape and 5 otherwise.
		private void ConfigureGallery(bool createAdapter)
		{

			galleryView = FindViewById<LinearLayout>(Resource.Id.galleryView);
			var gallery = FindViewById<GridView>(Resource.Id.galeria);
			if (createAdapter)
			{
				galleryAdapter = new MessageGalleryAdapter(this);
				galleryAdapter.OnRemove += GalleryAdapterRemove;
			}
			gallery.Adapter = galleryAdapter;
			gallery.ItemClick += GalleryViewClick;
			gallery.NumColumns = Resources.Configuration.Orientation == Android.Content.Res.Orientation.Landscape ? 10 : 5;
			if (convHelper.MediasToSend.Count > 0)
			{
				galleryAdapter.UpdateGallery(convHelper.MediasToSend);
				galleryView.Visibility = ViewStates.Visible;
			}
		}

		// Removes the item at that position from the send queue and then redraws the strip without
		// a toast.
		private void GalleryAdapterRemove(int position)
		{
			convHelper.RemoveSendItem(position);
			UpdateGallery(false, true);
		}

		// Handles the intent the activity was started with. ActionSendto forwards the JSON list of
		// items at once, numbered from part 1 of their count. ActionSend and ActionSendMultiple
		// queue shared media or place shared plain text in the input. Each branch then switches
		// the action to ActionView and removes its extras, so a later call matches neither branch.
		private async void HandleIntentDatas()
		{
			if (Intent.Action == Intent.ActionSendto)
			{
				var forwardMessages1 = JsonHelper.ConvertToObject<HashSet<ForwardItem>>(Intent.GetStringExtra(ActivityConsts.FORWARDELEMENTS));
				await convHelper.ForwardItems(peerHandler, forwardMessages1, forwardMessages1.Count, 1, true);
				Intent.SetAction(Intent.ActionView);
				Intent.RemoveExtra(ActivityConsts.FORWARDFROMUSER);
				Intent.RemoveExtra(ActivityConsts.FORWARDELEMENTS);
			}
			else if (Intent.Action == Intent.ActionSend || Intent.Action == Intent.ActionSendMultiple)
			{
				//-------------------------------
				// Web links give TXT-type with url as TEXT
				//-------------------------------
				if (!Intent.Type.Equals("text/plain", StringComparison.InvariantCultureIgnoreCase))
				{
					await HandleMediasToSend();
				}
				else
				{
					var text = Intent.GetStringExtra(Intent.ExtraText);
					if (!string.IsNullOrWhiteSpace(text))
					{
						edtChat.Text = text;
					}
					else
					{
						await HandleMediasToSend();
					}
				}
				Intent.SetAction(Intent.ActionView);
				Intent.SetData(null);
				Intent.ClipData = null;
				Intent.RemoveExtra(Intent.ExtraText);
			}
		}

		// A single pick arrives in Data and several picks in ClipData. Each item is queued with a
		// type derived from its MIME type from ContentResolver. For example, three audio files
		// chosen in the chooser arrive as ClipData with ItemCount 3.
		private async Task HandleItemsToSend(Intent data)
		{
			bool refresh = false;
			int oldImageCount = convHelper.MediasToSend.Count;

			if (data.ClipData == null)
			{
				var uri = data.Data;
				if (uri != null)
				{
					refresh = await mediaQueue.AddUriToMedias(uri, string.Empty, ifUIHelper.GetMediaType(ContentResolver.GetType(uri)), false, refresh, false);
				}
			}
			else
			{
				for (int i = 0; i < data.ClipData.ItemCount; i++)
				{
					var item = data.ClipData.GetItemAt(i);
					refresh = await mediaQueue.AddUriToMedias(item.Uri, string.Empty, ifUIHelper.GetMediaType(ContentResolver.GetType(item.Uri)), false, refresh, false);
				}
			}

			UpdateGallery(refresh, convHelper.MediasToSend.Count > oldImageCount);
		}

		// Uses the Xamarin.Essentials picker, which returns null when cancelled. Content URIs keep
		// the picker's FileName, while file paths take the name from the path. The media type is
		// derived from that name's MIME type.
		private async void StartFilePicker()
		{
			IEnumerable<FileResult> files = await FilePicker.PickMultipleAsync();
			if (files != null)
			{
				bool refresh = false;
				int oldMediaCount = convHelper.MediasToSend.Count;

				foreach (var file in files)
				{
					bool isContentResolverFile = file.FullPath.StartsWith("content://", StringComparison.InvariantCultureIgnoreCase);
                    string filename = isContentResolverFile ? file.FileName : System.IO.Path.GetFileName(file.FullPath);
					MessageType mType = ifUIHelper.GetMediaType(MimeTypes.GetMimeType(filename));
					refresh = await mediaQueue.AddUriToMedias(file.FullPath, filename, mType, isContentResolverFile, false, refresh);
				}

				UpdateGallery(refresh, convHelper.MediasToSend.Count > oldMediaCount);
			}
		}

		// Dispatches by type. Files use the Essentials picker. Audio uses an ACTION_GET_CONTENT
		// chooser that allows multiple picks and is answered in the default branch of
		// OnActivityResult. Images and video use pickMedia limited to one kind, with its cap set
		// when it was registered.
		private void StartFilePicker(PickerFileType type)
		{
			switch (type)
			{
				case PickerFileType.File:
					StartFilePicker();
					break;
				case PickerFileType.Audio:
					var audio_intent = new Intent();
					audio_intent.SetType("audio/*");
					audio_intent.SetAction(Intent.ActionGetContent);
					audio_intent.PutExtra(Intent.ExtraAllowMultiple, true);
					StartActivityForResult(Intent.CreateChooser(audio_intent, MenuResources.Select), (int)ActivityResults.SelectAudioFiles);
					break;
				case PickerFileType.Image:
				case PickerFileType.Video:
					pickMedia.Launch(new PickVisualMediaRequest.Builder().SetMediaType(type == PickerFileType.Image ? (PickVisualMedia.IVisualMediaType)PickVisualMedia.ImageOnly.Instance : (PickVisualMedia.IVisualMediaType)PickVisualMedia.VideoOnly.Instance).Build());
					break;

			}
		}

		// The picked location comes back in the PlacePickerRequest branch of OnActivityResult.
		private void StartPlacePicker()
		{
			StartActivityForResult(typeof(PickerActivity), (int)ActivityResults.PlacePickerRequest);
		}

		// A null result, such as a cancelled capture, is ignored. Photos go to the crop editor
		// when USEEDITOR is on (default true), and the cropped image returns under request 203.
		// Otherwise the photo or video is queued directly.
		private async void MDOnMediaResult(FileResult file, MediaType fileType)
		{
			if (file != null)
			{
				bool refresh;
				switch (fileType)
				{
					case MediaType.Image:
						bool useEditor = SettingsDb.GetGlobalBoolValue(SettingsDb.USEEDITOR, true);
						if (useEditor)
						{
							Java.IO.File uFile = new Java.IO.File(file.FullPath);
							CropImage.Activity(Android.Net.Uri.FromFile(uFile)).SetInitialCropWindowPaddingRatio(0).Start(this);
						}
						else
						{
							refresh = await mediaQueue.AddUriToMedias(file.FullPath, string.Empty, MessageType.Picture, false, true, false);
							UpdateGallery(refresh, !refresh);
						}
						break;
					case MediaType.Video:
						refresh = await mediaQueue.AddUriToMedias(file.FullPath, string.Empty, MessageType.Video, false, true, false);
						UpdateGallery(refresh, !refresh);
						break;
				}
			}
		}

		// A new MediaDevices instance is created for each capture, each with its own result
		// handler.
		private void StartVideoCamera()
		{
			var md = new MediaDevices();
			md.OnMediaResult += MDOnMediaResult;
			md.StartVideoCamera();
		}

		private void StartPhotoCamera()
		{
			var md = new MediaDevices();
			md.OnMediaResult += MDOnMediaResult;
			md.StartPhotoCamera();
		}

		private void StartMediaList()
		{
			CommonFunctions cf = new CommonFunctions(this);
			cf.StartMediaList(this, userId, friendId);
		}

		// Reads the global preferences, defaulting sounds, sharing and call history to true. The
		// lifetime is stored as a string, defaults to "0", and is parsed with Convert.ToInt32,
		// which throws on non-numeric text.
		private void ReadSettings()
		{
			allowShare = Settings.GetGlobalBoolValue(Settings.ALLOWSHARE, true);
			readedSound = Settings.GetGlobalBoolValue(Settings.READEDSOUND, true);
			recordSound = Settings.GetGlobalBoolValue(Settings.RECORDSOUND, true);
			sendedSound = Settings.GetGlobalBoolValue(Settings.SENDEDSOUND, true);
			showCallLog = Settings.GetGlobalBoolValue(Settings.SHOWCALLHISTORY, true);
			incomingSound = Settings.GetGlobalBoolValue(Settings.INCOMINGSOUND, true);
			defaultLifetime = Convert.ToInt32(Settings.GetGlobalStringValue(Settings.LIFETIME, "0"));
		}

		// Has no body, so backspace events reported here have no effect.
		public void OnBackSpace()
		{
		}

		#region Events
		// Opens the photo camera at once if the permission is held. Otherwise it requests the
		// permission, and the camera opens from OnRequestPermissionsResult.
		private void CameraClick(object sender, EventArgs e)
		{
			if (PermissionsRequests.HasPermission(this, Manifest.Permission.Camera))
			{
				StartPhotoCamera();
			}
			else
			{
				PermissionsRequests.RequestPermission(this, Manifest.Permission.Camera, GlobalResources.PermissionCamera, PermissionResults.Camera);
			}
		}

		// Shows or hides the panel holding the lifetime seek bar and the sharing checkbox.
		private void SettingsClick(object sender, EventArgs e)
		{
			settingsView.Visibility = settingsView.Visibility == ViewStates.Gone ? ViewStates.Visible : ViewStates.Gone;
		}

		private void AttachmentButtonClick(object sender, EventArgs e)
		{
			MessagesHelper mh = new MessagesHelper();
			mh.CreateAttachmentSubMenu(this, FilePickerAction, VideoAction, PhotoAction, GalleryAction, LocationAction);
		}

		// Non-blank text restarts the two-second timer, and only the first change of a burst sends
		// StartWriting. For example, typing for five seconds with pauses under two seconds sends
		// one StartWriting, and StopWriting follows two seconds after the last key. Blank text
		// leaves the timer alone.
		private void ChatTextChanged(object sender, Android.Text.TextChangedEventArgs e)
		{
			if (!string.IsNullOrWhiteSpace(edtChat.Text))
			{
				inputTimer.Stop();
				if (!isInInput)
				{
					isInInput = true;
					peerHandler.StartWriting();
				}
				inputTimer.Start();
			}
			CheckButtonMode();
		}

		// Runs on the timer's thread-pool thread when two seconds pass without input.
		private void TextInputEnd(object sender, System.Timers.ElapsedEventArgs e)
		{
			isInInput = false;
			peerHandler.StopWriting();
		}

		// The PLUS placeholder tile opens the attachment menu. Audio opens a PlayerFragment, video
		// starts the video viewer, and other types do nothing.
		private void GalleryViewClick(object sender, AdapterView.ItemClickEventArgs e)
		{
			if (galleryAdapter.GetMediaItem(e.Position).Filename == ImageFileUIHelper.PLUS)
			{
				AttachmentButtonClick(e.View, null);
			}
			else
			{
				if (galleryAdapter.GetMediaItem(e.Position).Type == MessageType.Audio)
				{
					PlayerFragment pf = new PlayerFragment(galleryAdapter.GetMediaItem(e.Position).Filename,
						galleryAdapter.GetMediaItem(e.Position).Recorded);
					pf.Show(SupportFragmentManager, null);
				}
				else
				{
					if (galleryAdapter.GetMediaItem(e.Position).Type == MessageType.Video)
					{
						CommonFunctions cf = new CommonFunctions(this);
						cf.StartVideo(userId, friendId, ConversationHelper.MediaFromMessageMedia(galleryAdapter.GetMediaItem(e.Position)));
					}
				}
			}
		}

		// Shows the seek bar position as a readable summary from LifetimeHandler.
		private void LifetimeProgressChanged(object sender, ProgressChangedEventArgs e)
		{
			lblLifetime.Text = LifetimeHandler.GetLifeTimeSummary(edtLifetime.Progress);
		}

        #endregion

        #region OverRides
        // Starts lifetime tracking and reloads with notification removal and read receipts.
        // One-to-one chats also clear the pending call notification.
        protected override void OnStart()
        {
            base.OnStart();
            lifetime.Start();
            RefreshList(true, true, false);

            if (!friend.IsGroup)
            {
                Globals.Notify.RemoveCallNotification(userId, friendId);
            }
        }

        // Hides the keyboard, stops lifetime tracking and pauses any audio playing in the list
        // while the screen is not in front.
        protected override void OnPause()
        {
            base.OnPause();
            InputMethodManager imm = (InputMethodManager)GetSystemService(Context.InputMethodService);
            imm.HideSoftInputFromWindow(edtChat.WindowToken, 0);
            edtChat.ClearFocus();
            lifetime.Stop();
            (Adapter as MessagesAdapter).PausePlayer();
        }

        // Recomputes item sizes for the new orientation, rebinds all rows and resets the gallery
        // grid without creating a new adapter.
        public override void OnConfigurationChanged(Configuration newConfig)
        {
            base.OnConfigurationChanged(newConfig);

            (Adapter as MessagesAdapter).CalculateDimensions(newConfig.Orientation);
            Adapter.NotifyDataSetChanged();

            ConfigureGallery(false);
        }

        // The setup order matters. convHelper must exist before mediaQueue, which receives it.
        // ReadSettings must run before the seek bar and checkbox take their defaults. The adapter
        // and layout manager must exist before the scroll listener and RecyclerHelper use them.
        protected override void OnCreate(Bundle savedInstanceState)
		{
			base.OnCreate(savedInstanceState, Resource.Layout.chat_layout, 0, string.Empty, true, true, true);
			SetToolBar(true);
			var btnAtt = FindViewById<ImageButton>(Resource.Id.btn_attachment);
			btnAtt.SetImageDrawable(IconHelper.Drawable(this, GoogleMaterial.Icon.GmdAttachment, 22));
			var linearButton = FindViewById<FrameLayout>(Resource.Id.layout_send_button);
			var res = 0;
			switch (ThemeHelper.BackTheme)
			{
				case ThemeHelper.BackColors.Dark: res = Resource.Drawable.rounded_dark_button; break;
				case ThemeHelper.BackColors.Black: res = Resource.Drawable.rounded_black_button; break;
				case ThemeHelper.BackColors.Modern: res = Resource.Drawable.rounded_ble_button; break;
				default: res = Resource.Drawable.rounded_button; break;
			}
			linearButton.SetBackgroundResource(res);
			var lblRecordTime = FindViewById<TextView>(Resource.Id.text_recording_time);
			lblRecordTime.SetTextColor(ThemeHelper.IsDarkBack ? Android.Graphics.Color.White : Android.Graphics.Color.Black);
			btnSend.SetImageDrawable(IconHelper.Drawable(this, GoogleMaterial.Icon.GmdMic, 22, Android.Resource.Color.White));
			var micImage = FindViewById<ImageView>(Resource.Id.image_mic);
			micImage.SetImageDrawable(IconHelper.Drawable(this, GoogleMaterial.Icon.GmdMic, 22, ThemeHelper.IsDarkBack ? Android.Resource.Color.HoloRedLight : Android.Resource.Color.HoloRedDark));
			btnCamera.SetImageDrawable(IconHelper.Drawable(this, GoogleMaterial.Icon.GmdPhotoCamera, 18));
			btnSettings.SetImageDrawable(IconHelper.Drawable(this, GoogleMaterial.Icon.GmdSettings, 18));
			edtQuote.OnRemove += RemoveQuote;

			//---------------------------
			// Events
			//---------------------------
			btnCamera.Click += CameraClick;
			btnSend.Touch += SendButtonTouch;
			btnSend.Click += SendButtonClick;
			btnSettings.Click += SettingsClick;
			btnAtt.Click += AttachmentButtonClick;

			//----------------------------
			// EditText
			//----------------------------
			edtChat.Hint = ChatResources.ChatInputHint;
			edtChat.TextChanged += ChatTextChanged;
			edtChat.OnMimeContent += ChatMimeContent;

			//-------------------------
			// Inputhandler
			//-------------------------
			inputTimer = new System.Timers.Timer(2000) { AutoReset = false };
			inputTimer.Elapsed += TextInputEnd;

			//-------------------------
			// Recordingtimer
			//-------------------------
			recordTimer = new System.Timers.Timer(1000) { AutoReset = true };
			recordTimer.Elapsed += RecordTimerElapsed;

			//-------------------------
			// Lifeitems
			//-------------------------
			lifetime = new LifetimeHandler(false);
			lifetime.OnItemHandled += LifetimeItemHandled;

			//---------------------------
			// Menu
			//---------------------------
			actionMenuId = Resource.Menu.conv_share_menu;

			//---------------------------
			// Conversation helper for send, forward and use medialist
			//--------------------------
			convHelper = new ConversationHelper(true); 

			//----------------------------
			// Mediaqueue for one item 
			//----------------------------
			mediaQueue = new MediaQueue(this, convHelper, ifUIHelper);

			//----------------------------
			// Peerhandler
			//----------------------------
			peerHandler.OnRefreshList += PeerHandlerOnRefreshList;

			//----------------------------
			// Writing friends
			//-----------------------------
			writerNames = new ConcurrentDictionary<string, string>();

			ReadSettings();
			edtLifetime = FindViewById<BubbleSeekBar>(Resource.Id.seek_lifetime);
			edtLifetime.SetProgress(defaultLifetime);
			edtLifetime.ProgressChanged += LifetimeProgressChanged;
			chkAllowShare = FindViewById<CheckBox>(Resource.Id.chk_allow_share);
			chkAllowShare.Text = PreferencesResources.AllowShare;
			chkAllowShare.Checked = allowShare;
			lblLifetime = FindViewById<TextView>(Resource.Id.labelLifetime);
			lblLifetime.Text = LifetimeHandler.GetLifeTimeSummary(defaultLifetime);

			//-------------------
			// List
			//------------------
			List = FindViewById<AndroidX.RecyclerView.Widget.RecyclerView>(Resource.Id.chat_recyclerview);
			// The reversed layout draws position 0 at the bottom, and pages added at the end of
			// the list appear above it.
			layoutManager = new LinearLayoutManager(this) { ReverseLayout = true, Orientation = LinearLayoutManager.Vertical };
			onScrollListner = new MessagesOnScrollListener(this, layoutManager);
			// Stable ids let RecyclerView match rows across the NotifyDataSetChanged calls made by
			// RefreshList.
			Adapter = new MessagesAdapter(this) { HasStableIds = true };
			RecyclerHelper.ConfigureRecycler(List, layoutManager, Adapter, onScrollListner, true, true);
			ConfigureTouch();

            //---------------------------
            // Mediapicker
            //---------------------------
            pickMedia = RegisterForActivityResult(new PickMultipleVisualMedia(ConvConsts.MAXCHATIMAGESTOSEND), this);
        }

		// Runs after OnCreate, so the views and convHelper used by the gallery and intent handling
		// already exist.
		protected override void OnPostCreate(Bundle savedInstanceState)
		{
			base.OnPostCreate(savedInstanceState);
			ConfigureGallery(true);
			HandleIntentDatas();
		}

		// Clears queued send items and adapter resources, stops and disposes the typing timer, and
		// detaches the scroll listener before the base teardown.
		protected override void OnDestroy()
		{
			convHelper.CleanSendItems();
			(Adapter as MessagesAdapter).CleanAdapter();
			inputTimer.Stop();
			inputTimer.Dispose();
			List.RemoveOnScrollListener(onScrollListner);
			base.OnDestroy();
		}

		public override bool OnCreateOptionsMenu(IMenu menu)
		{
			// Starts the async menu build and reports the menu as shown.
			CreateOptionsMenu(menu);
			return true;
		}

		// In groups, the writer's name is taken from the cache or loaded once from FriendsDb and
		// cached. One-to-one chats use no name. A found name gets a trailing space, so "X" becomes
		// "X " before ChatResources.Writing.
		public async void OnStartWriting(string friendId)
		{
			string writerName = string.Empty;
			if (friend.IsGroup)
			{
				if (writerNames.ContainsKey(friendId))
				{
					writerName = writerNames[friendId];
				}
				else
				{
					ShortProfile profile = await FriendsDb.GetFriendProfile(userId, friendId);
					if (profile != null)
					{
						writerName = profile.Name;
						writerNames.TryAdd(friendId, writerName);
					}
				}
			}
			if (!string.IsNullOrWhiteSpace(writerName))
			{
				writerName += " ";
			}
			MainThread.BeginInvokeOnMainThread(() =>
			{
				SetStatus(ChatResources.Writing, writerName);
			});
		}

		// Clears the status line on the main thread.
		public void OnStopWriting()
		{
			MainThread.BeginInvokeOnMainThread(() =>
			{
				SetStatus(string.Empty, "");
			});
		}

		// After the base handling, all rows are rebound on the main thread.
		public override void OnProfileReceived(ShortProfile profile)
		{
			base.OnProfileReceived(profile);
			MainThread.BeginInvokeOnMainThread(() =>
			{
				Adapter.NotifyDataSetChanged();
			});
		}

		#endregion

		// Picker kinds. The chosen one is kept in currentType while a permission request is
		// pending.
		private enum PickerFileType
		{
			File = 0,
			Audio = 1,
			Image = 2,
			Video = 3,
		}

    }
}
