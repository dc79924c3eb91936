using System;

using Android.App;

using Torrobex.Communication;
using Torrobex.Data;
using Torrobex.Logs;
using Torrobex.Security;
using Torrobex.Services;
using Torrobex.Shared;

using Firebase.Messaging;

namespace Torrobex.Services
{
    /// <summary>
    /// Not exported, so only the app and Firebase deliver its intents.
    /// </summary>
    [Service(Exported = false)]
    [IntentFilter(new string[] { "com.google.firebase.MESSAGING_EVENT" })]
    class FirebaseCloudMessageService : FirebaseMessagingService
    {
        readonly string TAG = "FCM";

        public FirebaseCloudMessageService() : base()
        {
        }

        //  Called if InstanceID token is updated. This may occur if the security of
        //  the previous token had been compromised. Note that this is called when the InstanceID token
        //  is initially generated so this is where you would retrieve the token.
        public override async void OnNewToken(string token)
        {
            base.OnNewToken(token);

            // Blank tokens are ignored entirely: nothing is stored, signalling is left alone and
            // the service is not started.
            if (!String.IsNullOrWhiteSpace(token))
            {
                Globals.MessageIds.MessageId = token;

                bool saveToken = await DataManager.Instance.SaveMessageToken(Globals.MessageIds.MessageId);

                if (Globals.DebugService)
                    LogHelper.Debug("FCMIdService", "New token: " + Globals.MessageIds.MessageId + ".", false);

                // Signalling is restarted only when the new token was saved, but the main service
                // is started either way.
                if (saveToken)
                    await Globals.Client.StopSignalingAsTask(false, false);

                await ServiceRunHelper.StartMainService(this, String.Empty, TAG, false).ConfigureAwait(false);
            }
        }

        public override async void OnMessageReceived(RemoteMessage message)
        {
            // This function is called when a message is received.
            bool sync = false;

            // Each absent key becomes an empty string rather than null, so HandlePushMessage
            // always receives non-null arguments.
            string UserId = message.Data.ContainsKey("user") ? Crypt.DecryptStringCom(message.Data["user"]) : String.Empty;
            string id = message.Data.ContainsKey("client") ? Crypt.DecryptStringCom(message.Data["client"]) : String.Empty;
            string value = message.Data.ContainsKey("value") ? Crypt.DecryptStringCom(message.Data["value"]) : String.Empty;
            string friend = message.Data.ContainsKey("friend") ? Crypt.DecryptStringCom(message.Data["friend"]) : String.Empty;
            // A missing "hello" key maps to WakeUpType.None; a present value that is not a number
            // throws from Convert.ToInt16 before the push is handled.
            WakeUpType Type = message.Data.ContainsKey("hello") ? (WakeUpType)Convert.ToInt16(message.Data["hello"]) : WakeUpType.None;

            PushHandler push = new PushHandler();

            sync = await push.HandlePushMessage(id, UserId, friend, Type, value, TAG);

            if (sync)
                await ServiceRunHelper.StartMainService(this, Type == WakeUpType.Friend ? UserId : String.Empty, TAG, false).ConfigureAwait(false);
        }
    }
}
