using System;
using System.Linq;
using System.Net;
using System.Net.Http;
using System.Net.Sockets;
using System.Text;
using System.Threading.Tasks;
using Android.App;
using Android.Content;
using Android.OS;
using Microsoft.AspNetCore.SignalR.Client;
using Newtonsoft.Json;
using AndroidX.Core.App;
using Android.Views;
using Android.Widget;
using AndroidX.RecyclerView.Widget;
using AndroidX.ViewPager.Widget;
using Torrobex.Auth;
using Torrobex.Communication;
using Torrobex.Data;
using Torrobex.Resources.Strings;
using Torrobex.Shared;
using Torrobex.UI;
using Xunit;

namespace Torrobex.Tests
{
    /// <summary>
    /// The chat jobs from the app's start: two accounts of the one client write to each other.
    /// </summary>
    [Collection("server")]
    public class ChatJobTests : IDisposable
    {
        private readonly ServerFixture server;

        public ChatJobTests(ServerFixture server)
        {
            this.server = server;
        }

        // The app stops and its client goes with its peers, so that no late receipt of this test reaches the next one.
        public void Dispose()
        {
            Host.Stop();
            Globals.Client.StopAll();
            Globals.Client.StopSignalingAsTask().Wait();
        }

        // Ben signs in on a new install and the client says Hello for him; Ann, a further mail account of the device, is
        // saved and announced as AuthUIHandler saves and FinishAuth announces one, and is the current user. An accepted
        // invite leaves them friends both ways.
        // The chat opened from the friend: the friends tab's row, then the chat button of the profile it shows.
        private static ChatActivity OpenChat(string friendId)
        {
            var main = Host.WaitFor<MainActivity>();
            Host.Post(() => main.FindViewById<ViewPager>(Resource.Id.viewPager).CurrentItem = 1);
            var friends = main.SupportFragmentManager.Fragments.OfType<FriendsFragment>().Single();
            View row = null;
            Assert.True(AppStart.Until(() => (row = RowOf(friends.List, friendId)) != null));
            Host.Post(() => row.FindViewById(Resource.Id.listItemLayout).PerformClick());
            ProfileFragment profile = null;
            Assert.True(AppStart.Until(() => (profile = main.SupportFragmentManager.Fragments.OfType<ProfileFragment>().LastOrDefault()) != null));
            Host.Post(() => profile.Dialog.FindViewById<View>(Resource.Id.cmdProfileChat).PerformClick());
            return Host.WaitFor<ChatActivity>();
        }

        private static View RowOf(RecyclerView list, string friendId)
        {
            int position = (list?.GetAdapter() as FriendsAdapter)?.Friends.FindIndex(f => f.Id == friendId) ?? -1;
            return position < 0 ? null : list.GetChildAt(position);
        }

        // The messages of the user's chat with the friend, as the user's store holds them.
        private static System.Collections.Generic.List<DetailChat> Stored(string userId, string friendId, bool group = false) =>
            MessagesDb.GetChatMessages(new ShortProfile { Id = userId }, new ShortProfile { Id = friendId, IsGroup = group }, false, false).Result;

        // Ben's chat with Ann, open: what it hears of her writing.
        private sealed class BensChat : IChatListner, ICommListner
        {
            internal System.Collections.Generic.List<string> Heard { get; } = new();
            public bool IsActive => true;
            public ShortProfile User { get; init; }
            public ShortProfile Friend { get; init; }
            public void OnStartWriting(string friendId) { lock (Heard) Heard.Add("writing " + friendId); }
            public void OnStopWriting() { lock (Heard) Heard.Add("stopped"); }
            public void OnNewMessage(bool playNotification) { }
            public void OnMessageStateChanged(MessageState state, bool playNotification) { }
            public void OnProgress(MessageType type, long timeTicks, bool isSender) { }
            public void OnDesktop() { }
            public bool IsReaded() => false;
            public void OnConnectionChanged() { }
            public void OnProfileReceived(ShortProfile profile) { }
        }

        [Fact]
        public void MessageTypedInTheChatIsStoredByTheFriend()
        {
            var (ann, ben) = AppStart.TwoFriends();
            var bensChat = new BensChat { User = new ShortProfile { Id = ben }, Friend = new ShortProfile { Id = ann } };
            CommHelper.Register(bensChat);
            var chat = OpenChat(ben);

            // Typing turns the send button from the microphone to send, and Ben's chat hears Ann writing, then stop.
            AppStart.Type(Resource.Id.edt_chat, "hi Ben");
            char Icon() => (chat.FindViewById<ImageView>(Resource.Id.btn_send).Drawable as Com.Elretia.Iconics.IconicsDrawable)?.Character ?? '\0';
            Assert.True(AppStart.Until(() => Icon() == new Com.Elretia.Iconics.IconicsDrawable(chat, Com.Elretia.Typeface.GoogleMaterial.Icon.GmdSend).Character));
            Assert.True(AppStart.Until(() => { lock (bensChat.Heard) return bensChat.Heard.SequenceEqual(new[] { "writing " + ann, "stopped" }); }));
            CommHelper.Unregister(bensChat);
            AppStart.Click(Resource.Id.btn_send);

            DetailChat received = null;
            Assert.True(AppStart.Until(() => (received = Stored(ben, ann).FirstOrDefault()) != null));
            Assert.Equal(("hi Ben", false), (ConversationHelper.GetMessage(received.Message).Text, received.IsSender));
            Assert.Empty(Host.Errors);
        }

        [Fact]
        public void QuoteFromTheMessagePopupGoesWithTheNextMessage()
        {
            var (ann, ben) = AppStart.TwoFriends();
            var chat = OpenChat(ben);
            Send("first");
            Assert.True(AppStart.Until(() => Stored(ben, ann).Count == 1));

            Popup(chat, "first").PerformItemClick(Resource.Id.action_quote);
            Send("second");

            DetailChat received = null;
            Assert.True(AppStart.Until(() => (received = Stored(ben, ann).FirstOrDefault(m => m.Quote != null)) != null));
            Assert.Equal(("second", "first", false), (ConversationHelper.GetMessage(received.Message).Text, ConversationHelper.GetMessage(received.Quote.Message).Text, received.Quote.IsSender));
            Assert.Empty(Host.Errors);
        }

        [Fact]
        public void MessageEditedFromThePopupIsChangedAtTheFriend()
        {
            var (ann, ben) = AppStart.TwoFriends();
            var chat = OpenChat(ben);
            Send("helo");
            Assert.True(AppStart.Until(() => Stored(ben, ann).Count == 1));

            Popup(chat, "helo").PerformItemClick(Resource.Id.action_edit);
            Assert.Equal("helo", ((TextView)AppStart.Find(Resource.Id.edt_chat)).Text);
            Send("hello");

            Assert.True(AppStart.Until(() => Stored(ben, ann).Select(m => ConversationHelper.GetMessage(m.Message).Text).SequenceEqual(new[] { "hello" })));
            Assert.Empty(Host.Errors);
        }

        // A picture, an audio file and a file that the user picks from the system's pickers, and the camera's video and
        // photo (through the crop screen), sent from the attachment menu.
        [Theory]
        [InlineData(MessageType.Picture, "beach.png", nameof(MenuResources.Gallery), nameof(MenuResources.Images))]
        [InlineData(MessageType.Audio, "song.mp3", nameof(MenuResources.Gallery), nameof(MenuResources.Audio))]
        [InlineData(MessageType.File, "notes.pdf", nameof(MenuResources.File))]
        [InlineData(MessageType.Video, null, nameof(MenuResources.RecordVideo))]
        [InlineData(MessageType.Picture, null, nameof(MenuResources.RecordPicture))]
        public void MediaSentFromTheAttachmentMenuArriveAtTheFriend(MessageType type, string file, params string[] menu)
        {
            var (ann, ben) = AppStart.TwoFriends();
            var chat = OpenChat(ben);
            // A greeting first connects their devices, which tell each other what media they take.
            Send("look");
            Assert.True(AppStart.Until(() => Stored(ben, ann).Count == 1));
            string made = file == null ? null : System.IO.Path.Combine(System.IO.Directory.CreateTempSubdirectory().FullName, file);
            if (made != null) System.IO.File.WriteAllBytes(made, new byte[] { 1, 2, 3 });

            AppStart.Click(Resource.Id.btn_attachment);
            foreach (var item in menu)
                AppStart.ChooseInSheet((string)typeof(MenuResources).GetProperty(item).GetValue(null));
            var picker = Host.WaitFor<SystemActivity>();
            Assert.NotNull(picker);
            Host.Post(() => picker.Answer(made == null ? new string[0] : new[] { made }));
            if (file == null && type == MessageType.Picture)
            {
                var crop = Host.WaitFor<TheArtOfDev.Edmodo.Cropper.CropImageActivity>();
                Host.Post(() => crop.Crop());
            }
            Assert.True(AppStart.Until(() => Host.Top == chat && Queued(chat) > 0));
            AppStart.Click(Resource.Id.btn_send);

            DetailChat received = null;
            Assert.True(AppStart.Until(() => (received = Stored(ben, ann).FirstOrDefault(m => m.Type != MessageType.Text)) != null));
            // The file came with it: the camera's, or the picked one with its name and bytes.
            var media = JsonConvert.DeserializeObject<MediaItem>(received.Message);
            string arrived = System.IO.Path.Combine(ConversationHelper.GetConversationFolder(false), media.Filename);
            Assert.Equal((type, file ?? media.Original), (received.Type, media.Original));
            Assert.True(AppStart.Until(() => System.IO.File.Exists(arrived)));
            if (made != null) Assert.Equal(System.IO.File.ReadAllBytes(made), System.IO.File.ReadAllBytes(arrived));
            Assert.Empty(Host.Errors);
        }

        // The tiles of the chat's gallery of media to send (with the tile that adds more).
        private static int Queued(ChatActivity chat) => (chat.FindViewById<GridView>(Resource.Id.galeria).Adapter as BaseAdapter)?.Count ?? 0;

        // A picture chosen in the keyboard, the camera's photo and a picked file wait as tiles of the chat's gallery, with
        // the tile that adds more; the file's tile removed, the two pictures reach the friend. With "save recorded to
        // album" on, the camera's picture is in the device's Pictures too.
        [Fact]
        public void QueuedMediaShowAsTilesAndTheOnesLeftReachTheFriend()
        {
            var (ann, ben) = AppStart.TwoFriends();
            var settings = AppStart.Settings("ConversationsFragment");
            AppStart.Tap(settings, p => p.Key == SettingsDb.SAVERECORDEDTOALBUM);
            Assert.True(AppStart.Until(() => SettingsDb.GetGlobalBoolValue(SettingsDb.SAVERECORDEDTOALBUM, false)));
            Host.Post(() => settings.Finish());
            var chat = OpenChat(ben);
            Send("look");
            Assert.True(AppStart.Until(() => Stored(ben, ann).Count == 1));
            string folder = System.IO.Directory.CreateTempSubdirectory().FullName;
            string sticker = System.IO.Path.Combine(folder, "sticker.png"), notes = System.IO.Path.Combine(folder, "notes.pdf");
            System.IO.File.WriteAllBytes(sticker, new byte[] { 4, 5, 6 });
            System.IO.File.WriteAllBytes(notes, new byte[] { 1, 2, 3 });

            bool committed = false;
            Host.Post(() => committed = Android.Views.InputMethods.Keyboard.CommitContent(chat.FindViewById<TextView>(Resource.Id.edt_chat), sticker, "image/png"));
            Assert.True(AppStart.Until(() => committed && Tiles(chat).Length == 2));
            AppStart.Click(Resource.Id.btn_attachment);
            AppStart.ChooseInSheet(MenuResources.RecordPicture);
            var camera = Host.WaitFor<SystemActivity>();
            string photo = ((Android.Net.Uri)camera.Request.GetParcelableExtra(Android.Provider.MediaStore.ExtraOutput)).Path;
            Host.Post(() => camera.Answer());
            var crop = Host.WaitFor<TheArtOfDev.Edmodo.Cropper.CropImageActivity>();
            Host.Post(() => crop.Crop());
            string album = System.IO.Path.Combine(Android.OS.Environment.GetExternalStoragePublicDirectory(Android.OS.Environment.DirectoryPictures).AbsolutePath, System.IO.Path.GetFileName(photo));
            Assert.True(AppStart.Until(() => System.IO.File.Exists(album)));
            Assert.Equal(System.IO.File.ReadAllBytes(photo), System.IO.File.ReadAllBytes(album));
            // The tile that adds more opens the attachment menu.
            Assert.True(AppStart.Until(() => Host.Top == chat && Tiles(chat).Length == 3));
            Host.Post(() => Tiles(chat).Last().PerformClick());
            AppStart.ChooseInSheet(MenuResources.File);
            var picker = Host.WaitFor<SystemActivity>();
            Host.Post(() => picker.Answer(notes));
            View[] tiles = null;
            Assert.True(AppStart.Until(() => (tiles = Tiles(chat)).Count(t => t.FindViewById(Resource.Id.imageRemove).Visibility == ViewStates.Visible) == 3));
            Host.Post(() => tiles[2].FindViewById(Resource.Id.imageRemove).PerformClick());
            Assert.True(AppStart.Until(() => Tiles(chat).Length == 3));
            AppStart.Click(Resource.Id.btn_send);

            System.Collections.Generic.List<MediaItem> received = null;
            Assert.True(AppStart.Until(() => (received = Stored(ben, ann).Where(m => m.Type != MessageType.Text).Select(m => JsonConvert.DeserializeObject<MediaItem>(m.Message)).ToList()).Count == 2));
            Assert.DoesNotContain(Stored(ann, ben), m => m.Type == MessageType.File);
            var fromKeyboard = received.Single(m => m.Original == "sticker.png");
            string arrived = System.IO.Path.Combine(ConversationHelper.GetConversationFolder(false), fromKeyboard.Filename);
            Assert.True(AppStart.Until(() => System.IO.File.Exists(arrived)));
            Assert.Equal(new byte[] { 4, 5, 6 }, System.IO.File.ReadAllBytes(arrived));
            Assert.Empty(Host.Errors);
        }

        // The views the chat's gallery shows, the tile that adds more last.
        private static View[] Tiles(ChatActivity chat)
        {
            var grid = chat.FindViewById<GridView>(Resource.Id.galeria);
            return Enumerable.Range(0, grid.ChildCount).Select(grid.GetChildAt).Where(v => v != null).ToArray();
        }

        // A finger on the view, or lifted from it.
        private static void Touch(View view, MotionEventActions action) => Host.Post(() => view.DispatchTouchEvent(MotionEvent.Obtain(0, 0, action, 0, 0, 0)));

        // Shares from another app, started with no class named as that app starts them: the select screen opens, and the
        // friend picked there gets a text in the chat's input, or a picture and a PDF of one share queued; each is sent.
        [Fact]
        public void ShareFromAnotherAppGoesToTheFriendPickedOnTheSelectScreen()
        {
            var (ann, ben) = AppStart.TwoFriends();
            ChatActivity Share(Intent share)
            {
                Assert.True(Host.StartActivityForResult(share, null));
                var select = Host.WaitFor<SelectActivity>();
                Assert.NotNull(select);
                View row = null;
                Assert.True(AppStart.Until(() => (row = RowOf(select.FindViewById<RecyclerView>(Resource.Id.List), ben)) != null));
                Host.Post(() => row.FindViewById(Resource.Id.listItemLayout).PerformClick());
                return Host.WaitFor<ChatActivity>(c => c.Intent.GetStringExtra(ActivityConsts.FRIENDID) == ben);
            }

            var chat = Share(new Intent(Intent.ActionSend) { Type = "text/plain" }.PutExtra(Intent.ExtraText, "seen this?"));
            Assert.NotNull(chat);
            Assert.True(AppStart.Until(() => ((TextView)AppStart.Find(Resource.Id.edt_chat)).Text == "seen this?"));
            AppStart.Click(Resource.Id.btn_send);
            Assert.True(AppStart.Until(() => Stored(ben, ann).Any(m => ConversationHelper.GetMessage(m.Message).Text == "seen this?")));

            string folder = System.IO.Directory.CreateTempSubdirectory().FullName;
            var files = new[] { "beach.png", "notes.pdf" }.Select(f => System.IO.Path.Combine(folder, f)).ToArray();
            for (int i = 0; i < files.Length; i++) System.IO.File.WriteAllBytes(files[i], new byte[] { 1, 2, (byte)i });
            var streams = files.Select(f => (IParcelable)Android.Net.Uri.Parse($"content://{SystemActivity.Documents}{f}")).ToList();
            chat = Share(new Intent(Intent.ActionSendMultiple) { Type = "*/*" }.PutParcelableArrayListExtra(Intent.ExtraStream, streams));
            Assert.NotNull(chat);
            // Two tiles, and the one that adds more.
            Assert.True(AppStart.Until(() => Queued(chat) == 3));
            AppStart.Click(Resource.Id.btn_send);

            var received = new System.Collections.Generic.List<DetailChat>();
            Assert.True(AppStart.Until(() => (received = Stored(ben, ann).Where(m => m.Type != MessageType.Text).ToList()).Count == 2));
            foreach (var (type, file) in new[] { (MessageType.Picture, files[0]), (MessageType.File, files[1]) })
            {
                var media = JsonConvert.DeserializeObject<MediaItem>(received.Single(m => m.Type == type).Message);
                string arrived = System.IO.Path.Combine(ConversationHelper.GetConversationFolder(false), media.Filename);
                Assert.Equal(System.IO.Path.GetFileName(file), media.Original);
                Assert.True(AppStart.Until(() => System.IO.File.Exists(arrived)));
                Assert.Equal(System.IO.File.ReadAllBytes(file), System.IO.File.ReadAllBytes(arrived));
            }
            Assert.Empty(Host.Errors);
        }

        [Fact]
        public void RecordedAudioMessageArrivesAndItsRowShowsInBothChats()
        {
            var (ann, ben) = AppStart.TwoFriends();
            var chat = OpenChat(ben);
            Send("listen");
            Assert.True(AppStart.Until(() => Stored(ben, ann).Count == 1));
            var send = chat.FindViewById(Resource.Id.btn_send);
            // The first press asks for the microphone; held again, the button records until it is released.
            Touch(send, MotionEventActions.Down);
            Touch(send, MotionEventActions.Up);
            Assert.True(AppStart.Until(() => AndroidX.Core.Content.ContextCompat.Granted.Contains(Android.Manifest.Permission.RecordAudio)));
            Touch(send, MotionEventActions.Down);
            Assert.True(AppStart.Until(() => chat.FindViewById<TextView>(Resource.Id.text_recording_time).Text != ""));
            System.Threading.Thread.Sleep(1500);
            Touch(send, MotionEventActions.Up);
            Assert.True(AppStart.Until(() => Queued(chat) > 0));
            AppStart.Click(Resource.Id.btn_send);

            DetailChat received = null;
            Assert.True(AppStart.Until(() => (received = Stored(ben, ann).FirstOrDefault(m => m.Type == MessageType.Audio)) != null));
            var audio = JsonConvert.DeserializeObject<MediaItem>(received.Message);
            Assert.True(audio.Recorded && audio.Length >= 1500, received.Message);
            Assert.True(AppStart.Until(() => ShowsPlayer(chat)));

            // Ben, the drawer's other account, opens his chat with Ann.
            Host.Post(() => Host.Top.Finish());
            var main = Host.WaitFor<MainActivity>();
            Host.Post(() => main.ProfileChanged(AccountsDb.GetAccountProfile(ben)));
            Assert.True(AppStart.Until(() => Globals.User?.Id == ben));
            var benChat = OpenChat(ann);
            Assert.True(AppStart.Until(() => ShowsPlayer(benChat)));
            Assert.Empty(Host.Errors);
        }

        // A row of the chat's list holds an audio message's player.
        private static bool ShowsPlayer(ChatActivity chat)
        {
            var list = chat.FindViewById<RecyclerView>(Resource.Id.chat_recyclerview);
            return Enumerable.Range(0, list.ChildCount).Select(list.GetChildAt).Any(r => r.FindViewById<LinearLayout>(Resource.Id.playerFileContainer)?.GetChildAt(0) is MicroPlayer);
        }

        private static void Send(string text)
        {
            AppStart.Type(Resource.Id.edt_chat, text);
            AppStart.Click(Resource.Id.btn_send);
        }

        // The popup of the shown message with the text, opened by its row's context icon.
        private static AndroidX.AppCompat.Widget.PopupMenu Popup(ChatActivity chat, string text)
        {
            var list = chat.FindViewById<RecyclerView>(Resource.Id.chat_recyclerview);
            View row = null;
            Assert.True(AppStart.Until(() => (row = Enumerable.Range(0, list.ChildCount).Select(list.GetChildAt)
                .FirstOrDefault(r => r.FindViewById<TextView>(Resource.Id.message)?.Text == text)) != null));
            Host.Post(() => row.FindViewById(Resource.Id.contextIcon).PerformClick());
            Host.Idle();
            Assert.True(AndroidX.AppCompat.Widget.PopupMenu.Showing.Shown);
            return AndroidX.AppCompat.Widget.PopupMenu.Showing;
        }

        // The popup of the shown message that matches, opened by its row's context icon.
        private static AndroidX.AppCompat.Widget.PopupMenu Popup(ChatActivity chat, Func<DetailChat, bool> match)
        {
            Assert.True(AppStart.Until(() => Row(chat, match) != null));
            Host.Post(() => Row(chat, match).FindViewById(Resource.Id.contextIcon).PerformClick());
            Host.Idle();
            Assert.True(AndroidX.AppCompat.Widget.PopupMenu.Showing.Shown);
            return AndroidX.AppCompat.Widget.PopupMenu.Showing;
        }

        // The position in the chat's list of the first message that matches (-1 if none), read on the main thread.
        private static int Position(ChatActivity chat, Func<DetailChat, bool> match)
        {
            int position = -1;
            Host.Post(() => position = (chat.FindViewById<RecyclerView>(Resource.Id.chat_recyclerview).GetAdapter() as MessagesAdapter)?.Messages.FindIndex(m => m is DetailChat d && match(d)) ?? -1);
            Host.Idle();
            return position;
        }

        // The row of that message, once the list shows it.
        private static View Row(ChatActivity chat, Func<DetailChat, bool> match) => Position(chat, match) is int p && p >= 0 ? chat.FindViewById<RecyclerView>(Resource.Id.chat_recyclerview).GetChildAt(p) : null;

        private static Func<DetailChat, bool> Text(string text) => m => m.Type == MessageType.Text && ConversationHelper.GetMessage(m.Message).Text == text;

        // Cid, a further account of the device, announced to the server and made Ann's friend too; his id.
        private static string FriendCid(string ann)
        {
            UserInfo cid = new AuthHandlerFunctions().GetUserInfo("Cid", "cid@example.org", "cid@example.org", AuthProviders.Mail);
            Assert.True(AccountsDb.InsertOrUpdateAccount(cid, Globals.DeviceId, false, true).Result);
            Assert.True(Globals.Client.HelloAsync(AccountsDb.GetShortProfile(cid.Id).Result).Result);
            Task.WaitAll(FriendsDb.InsertFriends(ann, new() { new InviteProfile { Id = cid.Id, Name = "Cid", Picture = "-" } }, true),
                FriendsDb.InsertFriends(cid.Id, new() { new InviteProfile { Id = ann, Name = "Ann", Picture = "-" } }, true));
            return cid.Id;
        }

        // A file of the bytes in a new folder of its own.
        private static string NewFile(string name, params byte[] bytes)
        {
            string path = System.IO.Path.Combine(System.IO.Directory.CreateTempSubdirectory().FullName, name);
            System.IO.File.WriteAllBytes(path, bytes);
            return path;
        }

        // The file picked in the system's picker that the attachment menu's items open, then sent.
        private static void SendPicked(ChatActivity chat, string file, params string[] menu)
        {
            AppStart.Click(Resource.Id.btn_attachment);
            foreach (var item in menu)
                AppStart.ChooseInSheet(item);
            var picker = Host.WaitFor<SystemActivity>();
            Assert.NotNull(picker);
            Host.Post(() => picker.Answer(file));
            Assert.True(AppStart.Until(() => Host.Top == chat && Queued(chat) > 0));
            AppStart.Click(Resource.Id.btn_send);
        }

        // The system's screen that the app opened, once it is on top; the user reads it and leaves it.
        private static SystemActivity Leave()
        {
            var shown = Host.WaitFor<SystemActivity>();
            Assert.NotNull(shown);
            Host.Post(shown.Finish);
            Assert.NotNull(Host.WaitFor<ChatActivity>());
            return shown;
        }

        private static ClipData Clip() => ((ClipboardManager)Host.Application.GetSystemService(Context.ClipboardService)).PrimaryClip;

        [Fact]
        public void MessagePopupCopiesSharesSavesAsAndDeletes()
        {
            var (ann, ben) = AppStart.TwoFriends();
            var chat = OpenChat(ben);
            // A chat just opened with an empty input shows the microphone and no settings button.
            Assert.Equal(ViewStates.Gone, chat.FindViewById(Resource.Id.btn_settings).Visibility);
            Assert.Equal(new Com.Elretia.Iconics.IconicsDrawable(chat, Com.Elretia.Typeface.GoogleMaterial.Icon.GmdMic).Character, (chat.FindViewById<ImageView>(Resource.Id.btn_send).Drawable as Com.Elretia.Iconics.IconicsDrawable)?.Character);
            Send("copy me");
            Assert.True(AppStart.Until(() => Stored(ben, ann).Count == 1));
            string beach = NewFile("beach.png", 1, 2, 3);
            SendPicked(chat, beach, MenuResources.Gallery, MenuResources.Images);
            Assert.True(AppStart.Until(() => Stored(ben, ann).Count == 2));
            Func<DetailChat, bool> picture = m => m.Type == MessageType.Picture;
            Assert.True(AppStart.Until(() => Stored(ann, ben).Any(picture)));
            string file = System.IO.Path.Combine(ConversationHelper.GetConversationFolder(true, true), JsonConvert.DeserializeObject<MediaItem>(Stored(ann, ben).Single(picture).Message).Filename);

            // Copy: the text, and a content URI of the picture's file.
            var popup = Popup(chat, Text("copy me"));
            Host.Post(() => popup.PerformItemClick(Resource.Id.action_copy));
            Assert.True(AppStart.Until(() => Clip()?.GetItemAt(0).Text == "copy me"));
            popup = Popup(chat, picture);
            Host.Post(() => popup.PerformItemClick(Resource.Id.action_copy));
            Assert.True(AppStart.Until(() => Clip()?.GetItemAt(0).Uri?.Path == file));
            Assert.Equal("content", Clip().GetItemAt(0).Uri.Scheme);

            // Share: a chooser over a send of the text, then of the picture's stream.
            popup = Popup(chat, Text("copy me"));
            Host.Post(() => popup.PerformItemClick(Resource.Id.action_share));
            var share = Leave();
            Assert.Equal((GlobalResources.ShareWith, Intent.ActionSend, "text/plain", "copy me"), (share.Intent.GetStringExtra(Intent.ExtraTitle), share.Request.Action, share.Request.Type, share.Request.GetStringExtra(Intent.ExtraText)));
            popup = Popup(chat, picture);
            Host.Post(() => popup.PerformItemClick(Resource.Id.action_share));
            share = Leave();
            Assert.Equal(("image/*", file), (share.Request.Type, Android.Net.Uri.Parse(share.Request.GetStringExtra(Intent.ExtraStream)).Path));

            // Save as: the document screen, answered with a new file, which gets the picture's bytes.
            popup = Popup(chat, picture);
            Host.Post(() => popup.PerformItemClick(Resource.Id.action_save_as));
            var document = Host.WaitFor<SystemActivity>();
            Assert.Equal((Intent.ActionCreateDocument, "image/png", "beach.png"), (document.Request.Action, document.Request.Type, document.Request.GetStringExtra(Intent.ExtraTitle)));
            string saved = System.IO.Path.Combine(System.IO.Directory.CreateTempSubdirectory().FullName, "saved.png");
            Host.Post(() => document.Answer(saved));
            Assert.True(AppStart.Until(() => System.IO.File.Exists(saved) && System.IO.File.ReadAllBytes(saved).SequenceEqual(System.IO.File.ReadAllBytes(beach))));

            // Delete asks for the one message: No keeps it, Yes removes it.
            foreach (bool yes in new[] { false, true })
            {
                int shown = Acr.UserDialogs.UserDialogs.Shown.Count;
                popup = Popup(chat, Text("copy me"));
                Host.Post(() => popup.PerformItemClick(Resource.Id.action_delete));
                Acr.UserDialogs.ConfirmConfig ask = null;
                Assert.True(AppStart.Until(() => (ask = Acr.UserDialogs.UserDialogs.Shown.Skip(shown).OfType<Acr.UserDialogs.ConfirmConfig>().FirstOrDefault()) != null));
                Assert.Equal(string.Format(GlobalResources.DeleteMessages, 1), ask.Message);
                Host.Post(() => ask.OnAction(yes));
                Assert.True(Host.Idle() && (yes || Stored(ann, ben).Any(Text("copy me"))));
            }
            Assert.True(AppStart.Until(() => Stored(ann, ben).Select(m => m.Type).SequenceEqual(new[] { MessageType.Picture })));
            Assert.Empty(Host.Errors);
        }

        [Fact]
        public void SelectedMessagesAreCopiedSharedForwardedAndDeleted()
        {
            var (ann, ben) = AppStart.TwoFriends();
            // Cid, a further account of the device, is Ann's friend too, to forward to.
            string cid = FriendCid(ann);
            var chat = OpenChat(ben);
            foreach (var text in new[] { "one", "two", "three" })
                Send(text);
            Assert.True(AppStart.Until(() => Stored(ben, ann).Count == 3));
            bool Tap(ChatActivity on, int item)
            {
                bool taken = false;
                Host.Post(() => taken = on.ActionMode.Menu.PerformIdentifierAction(item, MenuPerformFlags.None));
                return Host.Idle() && taken;
            }

            // One message held: copy and share it.
            Assert.True(AppStart.Until(() => Row(chat, Text("one")) != null && Row(chat, Text("two")) != null));
            AppStart.Press(chat.List, Position(chat, Text("one")), hold: true);
            Assert.True(AppStart.Until(() => chat.ActionMode != null));
            Assert.True(Tap(chat, Resource.Id.action_copy));
            Assert.Equal("one", Clip().GetItemAt(0).Text);
            Assert.True(Tap(chat, Resource.Id.action_share));
            Assert.Equal("one", Leave().Request.GetStringExtra(Intent.ExtraText));

            // A second one tapped: no copy or share for two; forward sends both to the friend chosen, Cid, whose chat opens.
            AppStart.Press(chat.List, Position(chat, Text("two")), hold: false);
            Assert.True(AppStart.Until(() => chat.Adapter.SelectedCount == 2));
            Assert.False(Tap(chat, Resource.Id.action_copy));
            Assert.False(Tap(chat, Resource.Id.action_share));
            Assert.True(Tap(chat, Resource.Id.action_forward));
            var select = Host.WaitFor<SelectActivity>();
            Assert.NotNull(select);
            int shown = Acr.UserDialogs.UserDialogs.Shown.Count;
            Host.Post(() => select.OnClick(null, 0));
            Assert.True(AppStart.Until(() => Acr.UserDialogs.UserDialogs.Shown.Skip(shown).OfType<Acr.UserDialogs.ConfirmConfig>().Any()));
            Host.Post(() => Acr.UserDialogs.UserDialogs.Shown.Skip(shown).OfType<Acr.UserDialogs.ConfirmConfig>().First().OnAction(true));
            var cidChat = Host.WaitFor<ChatActivity>(c => c.Intent.GetStringExtra(ActivityConsts.FRIENDID) == cid);
            Assert.NotNull(cidChat);
            Assert.True(AppStart.Until(() => Stored(cid, ann).Count == 2));
            Assert.Equal(new[] { "one", "two" }, Stored(cid, ann).Select(m => ConversationHelper.GetMessage(m.Message).Text).OrderBy(t => t));

            // In Cid's chat, both held and tapped are deleted.
            Assert.True(AppStart.Until(() => Row(cidChat, Text("one")) != null && Row(cidChat, Text("two")) != null));
            AppStart.Press(cidChat.List, Position(cidChat, Text("one")), hold: true);
            Assert.True(AppStart.Until(() => cidChat.ActionMode != null));
            AppStart.Press(cidChat.List, Position(cidChat, Text("two")), hold: false);
            Assert.True(AppStart.Until(() => cidChat.Adapter.SelectedCount == 2));
            shown = Acr.UserDialogs.UserDialogs.Shown.Count;
            Assert.True(Tap(cidChat, Resource.Id.action_delete));
            Acr.UserDialogs.ConfirmConfig ask = null;
            Assert.True(AppStart.Until(() => (ask = Acr.UserDialogs.UserDialogs.Shown.Skip(shown).OfType<Acr.UserDialogs.ConfirmConfig>().FirstOrDefault()) != null));
            Assert.Equal(string.Format(GlobalResources.DeleteMessages, 2), ask.Message);
            Host.Post(() => ask.OnAction(true));
            Assert.True(AppStart.Until(() => Stored(ann, cid).Count == 0));
            Assert.Equal(3, Stored(ann, ben).Count);
            Assert.Empty(Host.Errors);
        }

        [Fact]
        public void ReceivedFilesOpenInAViewerAndAMissingOneIsSaid()
        {
            var (ann, ben) = AppStart.TwoFriends();
            var chat = OpenChat(ben);
            Send("files");
            Assert.True(AppStart.Until(() => Stored(ben, ann).Count == 1));
            var files = new[] { ("notes.txt", "text/plain"), ("table.csv", "text/csv") };
            foreach (var (name, _) in files)
                SendPicked(chat, NewFile(name, 1, 2, 3), MenuResources.File);
            string Arrived(string name) => System.IO.Path.Combine(ConversationHelper.GetConversationFolder(false, true),
                Stored(ben, ann).Where(m => m.Type == MessageType.File).Select(m => JsonConvert.DeserializeObject<MediaItem>(m.Message)).FirstOrDefault(f => f.Original == name)?.Filename ?? "-");
            Assert.True(AppStart.Until(() => files.All(f => System.IO.File.Exists(Arrived(f.Item1)))));

            // Ben, the drawer's other account, opens his chat with Ann and taps each file.
            Host.Post(() => Host.Top.Finish());
            var main = Host.WaitFor<MainActivity>();
            Host.Post(() => main.ProfileChanged(AccountsDb.GetAccountProfile(ben)));
            Assert.True(AppStart.Until(() => Globals.User?.Id == ben));
            var benChat = OpenChat(ann);
            void TapFile(string name)
            {
                Func<DetailChat, bool> file = m => m.Type == MessageType.File && JsonConvert.DeserializeObject<MediaItem>(m.Message).Original == name;
                Assert.True(AppStart.Until(() => Row(benChat, file)?.FindViewById<LinearLayout>(Resource.Id.playerFileContainer)?.ChildCount > 0));
                Host.Post(() => Row(benChat, file).FindViewById<LinearLayout>(Resource.Id.playerFileContainer).GetChildAt(0).PerformClick());
            }
            foreach (var (name, type) in files)
            {
                TapFile(name);
                var viewer = Leave();
                Assert.Equal(("android.intent.action.CHOOSER", Intent.ActionView, Arrived(name), type), (viewer.Intent.Action, viewer.Request.Action, viewer.Request.Data.Path, viewer.Request.Type));
                Assert.Equal("content", viewer.Request.Data.Scheme);
            }

            // A file removed from the device: its tap says so.
            System.IO.File.Delete(Arrived("notes.txt"));
            int shown = Acr.UserDialogs.UserDialogs.Shown.Count;
            TapFile("notes.txt");
            Assert.True(AppStart.Until(() => Acr.UserDialogs.UserDialogs.Shown.Skip(shown).OfType<Acr.UserDialogs.AlertConfig>().Any(a => a.Message == GlobalResources.MediumNotExists)));
            Assert.Same(benChat, Host.Top);
            Assert.Empty(Host.Errors);
        }

        [Fact]
        public void ChatShortcutIsPinnedAndItsTapOpensTheChat()
        {
            var (ann, ben) = AppStart.TwoFriends();
            OpenChat(ben);
            int pinned = Android.Content.PM.ShortcutManager.Pinned.Count;
            AppStart.Menu(Resource.Id.action_create_shortcut);
            Android.Content.PM.ShortcutInfo shortcut = null;
            Assert.True(AppStart.Until(() => (shortcut = Android.Content.PM.ShortcutManager.Pinned.Skip(pinned).FirstOrDefault()) != null));
            Assert.Equal("Ben", shortcut.ShortLabel);

            // Back on the main screen, the user taps the shortcut on the home screen: the launcher starts with the chat's
            // account and friend and hands them on to the main screen, which opens the chat.
            Host.Post(() => Host.Top.Finish());
            Assert.NotNull(Host.WaitFor<MainActivity>());
            Assert.True(shortcut.PerformClick());
            Assert.NotNull(Host.WaitFor<ChatActivity>(c => c.Intent.GetStringExtra(ActivityConsts.USERID) == ann && c.Intent.GetStringExtra(ActivityConsts.FRIENDID) == ben));
            Assert.Empty(Host.Errors);
        }

        [Fact]
        public void MessagesToAGroupReachItsMembersAndABroadcastComesAsTheSendersOwn()
        {
            var (ann, ben) = AppStart.TwoFriends();
            // A group has two members at least: Cid, a further account of the device, is Ann's friend too.
            string cid = FriendCid(ann);
            string picture = System.IO.Path.Combine(System.IO.Directory.CreateTempSubdirectory().FullName, "team.png");
            System.IO.File.WriteAllBytes(picture, new byte[] { 7, 8, 9 });
            string team = MakeGroup("Team", false, picture);
            Send("hi team");
            // Back to the main screen.
            Host.Post(() => Host.Top.Finish());
            MakeGroup("News", true);
            Send("news for all");

            DetailChat inGroup = null, broadcast = null;
            Assert.True(AppStart.Until(() => (inGroup = Stored(ben, team, true).FirstOrDefault(m => m.Type == MessageType.Text)) != null));
            Assert.True(AppStart.Until(() => Stored(cid, team, true).Any(m => m.Type == MessageType.Text)));
            Assert.True(AppStart.Until(() => (broadcast = Stored(ben, ann).FirstOrDefault(m => m.Type == MessageType.Text)) != null));
            Assert.Equal(("hi team", "news for all"), (ConversationHelper.GetMessage(inGroup.Message).Text, ConversationHelper.GetMessage(broadcast.Message).Text));
            // The group's picture, from the gallery, is the member's too.
            string teamPicture = GroupsDb.GetGroupNameAndPicture(ann, team).Result.Picture;
            Assert.StartsWith("data:image/", teamPicture);
            Assert.True(AppStart.Until(() => GroupsDb.GetGroupNameAndPicture(cid, team).Result.Picture == teamPicture));
            Assert.Empty(Host.Errors);
        }

        // A group (or broadcast) of the current user with the one friend, made on the group screen, with a picture from the
        // gallery (through the crop screen) if one is given; its chat opens.
        private static string MakeGroup(string name, bool broadcast, string picture = null)
        {
            var main = Host.WaitFor<MainActivity>();
            Host.Post(() => new CommonFunctions(main).StartAddNewGroup(main, broadcast));
            var group = Host.WaitFor<GroupActivity>();
            AppStart.Type(Resource.Id.edtGroupname, name);
            if (picture != null)
            {
                AppStart.Click(Resource.Id.PictureButton);
                AppStart.ChooseInSheet(MenuResources.Gallery);
                var gallery = Host.WaitFor<SystemActivity>();
                Host.Post(() => gallery.Answer(picture));
                var crop = Host.WaitFor<TheArtOfDev.Edmodo.Cropper.CropImageActivity>();
                Host.Post(() => crop.Crop());
                Assert.True(AppStart.Until(() => Host.Top == group && group.FindViewById<ImageView>(Resource.Id.GroupPicture).Drawable is FFImageLoading.Drawables.SelfDisposingBitmapDrawable { Source: var shown } && shown.StartsWith("data:image/")));
            }
            Assert.True(AppStart.Until(() => group.FindViewById<RecyclerView>(Resource.Id.List).GetAdapter()?.ItemCount == 2));
            Host.Post(() => { group.OnClick(null, 0); group.OnClick(null, 1); });
            AppStart.Click(Resource.Id.btnAddGroup);
            var chat = Host.WaitFor<ChatActivity>(); Assert.True(chat != null, Host.Top + string.Join("|", Host.Errors));
            return chat.Intent.GetStringExtra(ActivityConsts.FRIENDID);
        }

        [Fact]
        public void LinkInAMessageCarriesThePreviewOfItsPage()
        {
            var (ann, ben) = AppStart.TwoFriends();
            OpenChat(ben);

            using (Page("<html><head><title>plain</title><meta property=\"og:title\" content=\"A page\"><meta property=\"og:description\" content=\"Served here\"><meta property=\"og:url\" content=\"http://pages.example/a\"></head><body></body></html>"))
            {
                AppStart.Type(Resource.Id.edt_chat, "look http://preview.example/a for the firing times");
                AppStart.Click(Resource.Id.btn_send);
                DetailChat received = null;
                Assert.True(AppStart.Until(() => (received = Stored(ben, ann).FirstOrDefault()) != null));
                OGDatas link = Assert.Single(ConversationHelper.GetMessage(received.Message).Links);
                Assert.Equal(("http://preview.example/a", "pages.example", "A page", "Served here"), (link.Url, link.Host, link.Title, link.Description));
            }
            Assert.Empty(Host.Errors);
        }

        [Fact]
        public void MessageToAnAccountWhoseChatIsClosedIsNotifiedAndTheInlineReplyGoesBack()
        {
            var (ann, ben) = AppStart.TwoFriends();
            OpenChat(ben);
            AppStart.Type(Resource.Id.edt_chat, "are you there?");
            AppStart.Click(Resource.Id.btn_send);

            var notes = NotificationManagerCompat.From(Host.Application);
            NotificationCompat.Action reply = null;
            Assert.True(AppStart.Until(() => (reply = Shown(notes).Where(n => n.Value.Title == "Ann").SelectMany(n => n.Value.Actions.OfType<NotificationCompat.Action>())
                .FirstOrDefault(a => a.RemoteInput != null && a.Intent.Intent.GetStringExtra(ActivityConsts.USERID) == ben)) != null));
            int note = Shown(notes).Single(n => n.Value.Actions.Contains(reply)).Key;
            // The user types the answer into the notification's reply action.
            Assert.True(notes.Reply(note, reply, "yes, here"));

            DetailChat received = null;
            Assert.True(AppStart.Until(() => (received = Stored(ann, ben).FirstOrDefault(m => !m.IsSender)) != null));
            Assert.Equal("yes, here", ConversationHelper.GetMessage(received.Message).Text);

            // The answer marks her message read, which takes the notification away; the next one shows it again, and Ben
            // taps it.
            Assert.True(AppStart.Until(() => !Shown(notes).Any(n => n.Key == note)));
            AppStart.Type(Resource.Id.edt_chat, "good");
            AppStart.Click(Resource.Id.btn_send);
            Assert.True(AppStart.Until(() => Shown(notes).Any(n => n.Key == note)));
            Assert.True(notes.Tap(note));
            // It starts the launcher with the chat's account and friend, which hands them on to the main screen, made anew
            // (ClearTop ends the chat that was open above it); the main screen opens Ben's chat with Ann.
            Assert.NotNull(Host.WaitFor<ChatActivity>(c => c.Intent.GetStringExtra(ActivityConsts.USERID) == ben && c.Intent.GetStringExtra(ActivityConsts.FRIENDID) == ann));
            Assert.Equal(new[] { typeof(MainActivity), typeof(ChatActivity) }, Host.Activities.Select(a => a.GetType()));
            Assert.Empty(Host.Errors);
        }

        [Fact]
        public void PushOfAFriendsWakeUpConnectsTheClient()
        {
            var (ann, ben) = AppStart.TwoFriends();
            // The device goes off the net: its client stops, and the server can't reach Ben.
            Globals.Client.StopAll();
            Assert.True(AppStart.Until(() => !Globals.Client.SignalingStarted));
            server.WaitForLog($"hello (\\S+) users [^\\n]*{ben}[\\s\\S]*disconnect \\1").Wait();

            // Ann writes to Ben from another device of hers; the server sends Ben's device a wake-up push.
            var device = new HubConnectionBuilder().WithUrl(System.Environment.GetEnvironmentVariable("TORROBEX_SIGNAL_URL")).Build();
            device.StartAsync().Wait();
            device.InvokeAsync("ReceiveMessage", JsonConvert.SerializeObject(new { Type = "Hello", Parameters = new { Ids = new[] { new { Id = ann, Name = "Ann" } } } })).Wait();
            device.InvokeAsync("ReceiveMessage", JsonConvert.SerializeObject(new { Type = "TransferMessage", Parameters = new { Data = new { UserId = ben, FriendId = ann } } })).Wait();
            var push = JsonConvert.DeserializeObject<System.Collections.Generic.Dictionary<string, string>>(server.WaitForLog($"wake-up for {ben} .*, push (.*)").Result);
            device.DisposeAsync().AsTask().Wait();

            // Firebase hands the push to the app's messaging service.
            var intent = new Intent("com.google.firebase.MESSAGING_EVENT").SetComponent(new ComponentName(Host.Application, typeof(Torrobex.Services.FirebaseCloudMessageService).FullName));
            foreach (var (key, value) in push)
                intent.PutExtra(key, value);
            Host.Application.StartService(intent);

            Assert.True(AppStart.Until(() => Globals.Client.SignalingStarted && Globals.UsersOnline.ContainsKey(ben)));
            Assert.Empty(Host.Errors);
        }

        private static System.Collections.Generic.KeyValuePair<int, Notification>[] Shown(NotificationManagerCompat notes)
        {
            lock (notes.Shown) return notes.Shown.ToArray();
        }

        // A page served on this machine: the machine's proxy setting points at a listener on a loopback port that
        // answers every request with the page (the link parser leaves a port out of a link, so the page's own
        // address can't name one).
        private static IDisposable Page(string html)
        {
            var listener = new TcpListener(IPAddress.Loopback, 0);
            listener.Start();
            _ = Task.Run(async () =>
            {
                while (true)
                {
                    using var client = await listener.AcceptTcpClientAsync();
                    var stream = client.GetStream();
                    var request = new StringBuilder();
                    var buffer = new byte[4096];
                    while (!request.ToString().Contains("\r\n\r\n"))
                        request.Append(Encoding.ASCII.GetString(buffer, 0, await stream.ReadAsync(buffer)));
                    byte[] body = Encoding.UTF8.GetBytes(html);
                    await stream.WriteAsync(Encoding.ASCII.GetBytes($"HTTP/1.1 200 OK\r\nContent-Type: text/html; charset=utf-8\r\nContent-Length: {body.Length}\r\nConnection: close\r\n\r\n"));
                    if (!request.ToString().StartsWith("HEAD"))
                        await stream.WriteAsync(body);
                }
            });
            var proxy = HttpClient.DefaultProxy;
            HttpClient.DefaultProxy = new WebProxy($"http://127.0.0.1:{((IPEndPoint)listener.LocalEndpoint).Port}", true);
            return new Closing(() => { HttpClient.DefaultProxy = proxy; listener.Stop(); });
        }

        private sealed class Closing : IDisposable
        {
            private readonly Action close;
            internal Closing(Action close) => this.close = close;
            public void Dispose() => close();
        }
    }
}
