/*
 * Handles buttons pressed on message notifications. The intent carries the message id, user id and
 * friend id as extras and the chosen NotifyFunction as its action string; a reply also carries
 * typed text through RemoteInput. The handler makes sure the main service runs, marks the
 * conversation read, sends any reply and clears that conversation's notifications.
 */
using System;
using Android.App;
using Android.Content;
using AndroidX.Core.App;
using Torrobex.Communication;
using Torrobex.Json;
using Torrobex.Logs;
using Torrobex.Shared;
using Torrobex.UI;
using Torrobex.Data;
using System.Threading.Tasks;

namespace Torrobex.Services
{
    [BroadcastReceiver]
    class NotificationFunctionsReceiver : BroadcastReceiver
    {
        private readonly string TAG = "NotificationFunctionsReceiver";
        public override void OnReceive(Context context, Intent intent)
        {
            // A missing message id reads as 0 and the intent is ignored, as are blank user or
            // friend ids.
            int MessageId = intent.GetIntExtra(NotificationHelper.KEYMESSAGEID, 0);
            if (MessageId != 0)
            {
                string UserId = intent.GetStringExtra(ActivityConsts.USERID);
                string FriendId = intent.GetStringExtra(ActivityConsts.FRIENDID);
                if (!string.IsNullOrWhiteSpace(UserId) && !string.IsNullOrWhiteSpace(FriendId))
                {
                    // The action string is parsed as an integer, e.g. "2" gives the NotifyFunction
                    // with value 2.
                    var Action = (NotifyFunction)Convert.ToInt32(intent.Action);
                    string Text = string.Empty;
                    if (Action == NotifyFunction.Reply)
                    {
                        var Results = RemoteInput.GetResultsFromIntent(intent);
                        // Text stays empty when the intent has no RemoteInput results.
                        if (Results != null) Text = Results.GetCharSequence(NotificationHelper.KEYTEXTREPLY);
                    }
                    HandleNotificationAction(context, Action, UserId, FriendId, Text);
                }
            }
        }

        /// <summary>
        /// async void, so OnReceive does not await it; exceptions are caught and logged here, and
        /// the broadcast may finish before this completes.
        /// </summary>
        internal async void HandleNotificationAction(Context Context, NotifyFunction Action, string UserId, string FriendId, string InputText)
        {
            try
            {
                var User = await AccountsDb.GetShortProfile(UserId);
                var Friend = await FriendsDb.GetFriendProfile(UserId, FriendId);
                // Nothing happens, not even clearing notifications, if either profile is missing.
                if (User != null && Friend != null)
                {
                    await ServiceRunHelper.StartMainService(Context, UserId, TAG, false).ConfigureAwait(false);
                    var PeerHandler = new PeerHelper(UserId, Friend);
                    await PeerHandler.SendAllReaded();
                    // For a group the friend's own id is passed as the group id; otherwise an
                    // empty string.
                    FormOrNoteHelper.OnMessageStateChanged(new PeerUsers() { UserId = UserId, FriendId = FriendId }, Friend.IsGroup ? Friend.Id : string.Empty, MessageState.Readed, false, false);
                    if (Action == NotifyFunction.Reply && !string.IsNullOrWhiteSpace(InputText))
                    {
                        // The reply uses the global share setting (default true) and the lifetime
                        // setting, stored as text with default "0".
                        bool AllowShare = await SettingsDb.GetGlobalBoolValueAsync(SettingsDb.ALLOWSHARE, true);
                        int Lifetime = Convert.ToInt32(await SettingsDb.GetGlobalStringValueAsync(SettingsDb.LIFETIME, "0"));
                        var Message = new TextMessage() { Text = InputText, Links = await UrlHelper.GetOGDatas(InputText) };
                        string Json = JsonHelper.ConvertToJson(Message, false, false);
                        PeerHandler.SendMessage(Json, MessageType.Text, null, 0, 0, AllowShare, Lifetime, 1, 1);                    
                    }
                    // Runs after the read marking and any reply, for both actions.
                    Globals.Notify.RemoveAllNotifications(UserId, FriendId, Friend.IsGroup, PeerHandler);
                }
            }
            catch (Exception ex)
            {
                LogHelper.Error(TAG, ex.ToString());
            }
        }
    }
}
