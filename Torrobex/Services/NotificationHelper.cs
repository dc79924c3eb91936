/*
 * Shows, updates and removes the app's Android notifications (messages, posts, invites, read
 * receipts, warnings, missed calls, login codes and transfer progress) and supplies the
 * foreground-service notifications for sync, calls and location. A single lazily built instance
 * creates the notification channels on API 26 and later, then the event methods follow one path:
 * read the per-type display settings, derive a numeric notification id from the user, friend and
 * group, build a tap intent and optional actions, and call BuildAndShowNotification. Removal
 * methods rebuild the same id from the same inputs and cancel it, so the id formula must stay the
 * same for show and remove. Progress notifications keep their builders in a shared dictionary
 * guarded by a semaphore, so later progress updates only change the bar.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Threading;
using System.Threading.Tasks;
using Android.Content;
using Android.Graphics;
using Android.Media;
using Android.Net;
using Android.OS;
using AndroidX.Core;
using AndroidX.Core.App;
using AndroidX.Core.Content;
using Torrobex.Auth;
using Torrobex.Common;
using Torrobex.Communication;
using Torrobex.Data;
using Torrobex.Json;
using Torrobex.Logs;
using Torrobex.Resources.Strings;
using Torrobex.Shared;
using Torrobex.UI;
using Leolin.Shortcutbadger;
using static Android.App.Notification;

namespace Torrobex.Services
{
    /// <summary>
    /// Implements INotificationListner. Callers reach it only through Instance, because the
    /// constructor is private and creates the channels once per process.
    /// </summary>
    internal class NotificationHelper : INotificationListner
    {
        /// <summary>
        /// Runs once through the Lazy in Instance. Channels exist only from API 26, so both
        /// creation calls are skipped on older devices, where the builders use priority and
        /// defaults instead. CreateStandardChannels is async void, so it may still be creating
        /// channels after the constructor returns.
        /// </summary>
        private NotificationHelper()
        {
            context = Android.App.Application.Context;
            progressNotes = new Dictionary<int, NotificationCompat.Builder>();
            if ((int)Build.VERSION.SdkInt >= 26)
            {
                CreateKeepAliveAndSyncChannel();
                CreateStandardChannels();
            }
        }

        private readonly Context context;

        /// <summary>
        /// Maps a progress notification id to the builder that first showed it, so later progress
        /// ticks can change only the bar and re-post under the same id. Entries are added in
        /// OnUpDownProgress and removed in RemoveUpDownProgressNotification, both under upDownLock.
        /// </summary>
        private readonly Dictionary<int, NotificationCompat.Builder> progressNotes;

        /// <summary>
        /// Number of transfer notifications currently tracked in progressNotes. The count drops
        /// only when RemoveUpDownProgressNotification runs for an id.
        /// </summary>
        public int UpDownCount
        {
            get
            {
                return progressNotes.Count;
            }
        }

        /// <summary>
        /// Activity type that chat, read-receipt and warning notifications open when tapped. The
        /// "Message back" action on missed calls also opens it.
        /// </summary>
        private readonly Type ChatType = typeof(AuthActivity);

        /// <summary>
        /// Set once ChannelExists has run its one-time removal of outdated standard channels, so
        /// that sweep happens at most once per instance.
        /// </summary>
        private bool channelsDeleted = false;

        /// <summary>
        /// Builds the persistent notification used for the sync, call and location foreground
        /// services. It is not auto-cancelled, so a tap does not remove it while the service runs.
        /// On API 26+ it is posted to SYNCCHANNEL, whose Min importance keeps it quiet.
        /// </summary>
        private Android.App.Notification CreateSyncCallingAndLocationNotification(string title, string text, int icon, bool showOnLockscreen)
        {
            NotificationCompat.Builder builder = (int)Build.VERSION.SdkInt >= 26 ? new NotificationCompat.Builder(context, SYNCCHANNEL) : new NotificationCompat.Builder(context);
            builder.SetSmallIcon(icon)
                .SetAutoCancel(false)
                .SetContentText(text)
                .SetContentTitle(title);
            // Before API 26 there is no channel importance, so a hidden notification gets Min
            // priority on the builder instead.
            if (!showOnLockscreen && (int)Build.VERSION.SdkInt < 26)
            {
                builder.SetPriority((int)Android.App.NotificationPriority.Min);
            }
            builder.SetCategory(CATEGORY_SERVICE);
            // VISIBILITY_SECRET hides the notification entirely on a secure lock screen. Calls
            // pass true here, so the in-call notification stays visible.
            if (!showOnLockscreen)
            {
                builder.SetVisibility(VISIBILITY_SECRET);
            }
            return builder.Build();
        }

        /// <summary>
        /// Channel list read from the system the first time it is needed and then reused by
        /// ChannelExists and CreateKeepAliveAndSyncChannel for the life of this instance.
        /// </summary>
        private IList<Android.App.NotificationChannel> existingChannels = null;

        /// <summary>
        /// Reports whether channelId is in the cached channel list. As a side effect, the first
        /// call that passes a valid-id list for a standard channel deletes every channel whose id
        /// starts with NOTIFYCHANNEL but is not in that list. Sync and keep-alive ids, and calls
        /// with a null list, never start that sweep.
        /// </summary>
        private bool ChannelExists(Android.App.NotificationManager notificationManager, string channelId, List<string> ValidChannelIds)
        {
            if (existingChannels == null)
            {
                existingChannels = notificationManager.NotificationChannels;
            }
            Android.App.NotificationChannel existingChannel = existingChannels.FirstOrDefault(c => c.Id == channelId);

            // Only standard-channel checks from CreateStandardChannels pass ValidChannelIds, so
            // the sweep runs during standard channel creation and is marked done even if nothing
            // is deleted.
            if (!channelsDeleted && ValidChannelIds != null)
            {
                if (!channelId.StartsWith("SYNCCHANNEL") && !channelId.StartsWith("KEEPALIVECHANNEL"))
                {
                    channelsDeleted = true;
                    foreach (Android.App.NotificationChannel existing in existingChannels)
                    {
                        if (existing.Id.StartsWith(NOTIFYCHANNEL) && !ValidChannelIds.Contains(existing.Id))
                        {
                            notificationManager.DeleteNotificationChannel(existing.Id);
                        }
                    }
                }
            }

            return existingChannel != null;
        }

        /// <summary>
        /// Creates the sync and keep-alive channels after removing older channels of the same
        /// family. Their settings are fixed here because an app cannot change a channel's sound,
        /// vibration or importance after the channel is created.
        /// </summary>
        private void CreateKeepAliveAndSyncChannel()
        {
            Android.App.NotificationManager notificationManager = (Android.App.NotificationManager)context.GetSystemService(Context.NotificationService);
            if (existingChannels == null)
            {
                existingChannels = notificationManager.NotificationChannels;
            }
            // Deletes ids that share a family prefix but are not the current id. For example,
            // "SYNCCHANNEL1" is deleted while "SYNCCHANNEL2" (the current SYNCCHANNEL) is kept,
            // and the same applies to the keep-alive family.
            foreach (Android.App.NotificationChannel existing in existingChannels)
            {
                if ((existing.Id.StartsWith("SYNCCHANNEL") && existing.Id != SYNCCHANNEL) || (existing.Id.StartsWith("KEEPALIVECHANNEL") && existing.Id != KEEPALIVECHANNEL))
                {
                    notificationManager.DeleteNotificationChannel(existing.Id);
                }
            }
            if (!ChannelExists(notificationManager, SYNCCHANNEL, null))
            {
                // The sync channel is silent: Min importance, no badge, light, sound or vibration,
                // and secret on the lock screen. This keeps the foreground-service notification
                // out of the way.
                Android.App.NotificationChannel channel = new Android.App.NotificationChannel(SYNCCHANNEL, PreferencesResources.Synchronization, Android.App.NotificationImportance.Min);
                channel.SetShowBadge(false);
                channel.EnableLights(false);
                channel.SetSound(null, null);
                channel.EnableVibration(false);
                channel.LockscreenVisibility = Android.App.NotificationVisibility.Secret;
                notificationManager.CreateNotificationChannel(channel);
            }
            if (!ChannelExists(notificationManager, KEEPALIVECHANNEL, null))
            {
                // The keep-alive channel uses Max importance but has no sound, light or vibration.
                // Its notification ranks high without interrupting the user.
                Android.App.NotificationChannel channel = new Android.App.NotificationChannel(KEEPALIVECHANNEL, PreferencesResources.KeepAlive, Android.App.NotificationImportance.Max);
                channel.SetShowBadge(false);
                channel.EnableLights(false);
                channel.SetSound(null, null);
                channel.EnableVibration(false);
                notificationManager.CreateNotificationChannel(channel);
            }
        }

        /// <summary>
        /// Creates one channel per NotificationType except CALLING, named from preference resources
        /// and configured from GetNotificationDetails. Channels that already exist are left
        /// untouched, because their user-chosen settings cannot be overwritten.
        /// </summary>
        private async void CreateStandardChannels()
        {
            AudioAttributes attr = new AudioAttributes.Builder()
                .SetUsage(AudioUsageKind.NotificationEvent)
                .SetContentType(AudioContentType.Sonification)
                .Build();

            Android.App.NotificationManager notificationManager = (Android.App.NotificationManager)context.GetSystemService(Context.NotificationService);
            List<string> validChannelIds = new List<string>();
            // The first pass builds the full list of current ids before any existence check.
            // ChannelExists needs the complete list when it runs its one-time sweep, otherwise it
            // would delete channels that are still valid.
            foreach (NotificationType channelType in Enum.GetValues(typeof(NotificationType)))
            {
                if (channelType != NotificationType.CALLING)
                {
                    validChannelIds.Add(GetStandardChannelId(channelType));
                }
            }
            // The second pass creates each missing channel. CALLING is skipped in both passes,
            // because in-call notifications are posted on the sync channel.
            foreach (NotificationType channelType in Enum.GetValues(typeof(NotificationType)))
            {
                if (channelType != NotificationType.CALLING)
                {
                    string channelId = GetStandardChannelId(channelType);
                    if (!ChannelExists(notificationManager, channelId, validChannelIds))
                    {
                        string channelName = string.Empty;
                        string description = string.Empty;
                        switch (channelType)
                        {
                            case NotificationType.POSTS:
                                channelName = PreferencesResources.PostsNotifications;
                                description = PreferencesResources.PostsNotificationsSum;
                                break;
                            case NotificationType.CALL:
                                channelName = PreferencesResources.CallNotifications;
                                description = PreferencesResources.CallNotificationsSum;
                                break;
                            case NotificationType.INVITE:
                                channelName = PreferencesResources.InviteNotifications;
                                description = PreferencesResources.InviteNotificationsSum;
                                break;
                            case NotificationType.READED:
                                channelName = PreferencesResources.ReadedNotifications;
                                description = PreferencesResources.ReadedNotificationsSum;
                                break;
                            case NotificationType.MESSAGE:
                                channelName = PreferencesResources.MessageNotifications;
                                description = PreferencesResources.MessageNotificationsSum;
                                break;
                            case NotificationType.WARNING:
                                channelName = PreferencesResources.WarningNotifications;
                                description = PreferencesResources.WarningNotificationsSum;
                                break;
                            case NotificationType.PROGRESS:
                                channelName = PreferencesResources.ProgressNotifications;
                                break;
                        }
                        // Progress channels are created at Min importance and fully silenced
                        // below. Every other type starts at Default and is then adjusted from the
                        // notification settings.
                        Android.App.NotificationChannel channel = new Android.App.NotificationChannel(channelId, channelName, channelType == NotificationType.PROGRESS ? Android.App.NotificationImportance.Min : Android.App.NotificationImportance.Default);
                        if (channelType == NotificationType.PROGRESS)
                        {
                            channel.SetShowBadge(false);
                            channel.EnableLights(false);
                            channel.SetSound(null, null);
                            channel.EnableVibration(false);
                            channel.LockscreenVisibility = Android.App.NotificationVisibility.Secret;
                        }
                        else
                        {
                            // With fromChannelCreation set, GetNotificationDetails on API 26+
                            // turns every flag on regardless of the global switch. New channels
                            // therefore start with lights, vibration and the default notification
                            // tone.
                            NotifyWhat what = await GetNotificationDetails(channelType, true);
                            channel.EnableLights(what.LED);
                            channel.Description = description;
                            channel.EnableVibration(what.Vibrate);
                            if (!what.Sound)
                            {
                                channel.SetSound(null, null);
                            }
                            else
                            {
                                channel.SetSound(Android.Net.Uri.Parse(what.Tone), attr);
                            }
                            // Importance comes from the Show flag: messages get High so they can
                            // pop up as heads-up notifications, other shown types get Default, and
                            // a hidden type gets None, which blocks the channel.
                            channel.Importance = what.Show ?
                                channelType == NotificationType.MESSAGE ? Android.App.NotificationImportance.High : Android.App.NotificationImportance.Default :
                                Android.App.NotificationImportance.None;
                            channel.SetShowBadge(channelType == NotificationType.MESSAGE || channelType == NotificationType.POSTS);
                        }
                        notificationManager.CreateNotificationChannel(channel);
                    }
                }
            }
        }

        /// <summary>
        /// Builds the channel id from the prefix, the enum member name and a fixed suffix. For
        /// example, MESSAGE gives "NOTIFYCHANNELMESSAGE3". Any id that does not match this format
        /// is removed by the ChannelExists sweep.
        /// </summary>
        internal static string GetStandardChannelId(NotificationType channelType)
        {
            return string.Format("{0}{1}{2}", NOTIFYCHANNEL, channelType, "3");
        }

        /// <summary>
        /// Sets the launcher badge to the sum of the unread posts and unread messages returned by
        /// the database badge queries. The badge is cleared when the sum is zero. It only runs when
        /// ShortcutBadger reports that the launcher supports badge counts.
        /// </summary>
        public async void UpdateBadge()
        {
            if (ShortcutBadger.IsBadgeCounterSupported(context))
            {
                int unreadPosts = await PostsDb.GetUnreadedPostsForBadge(string.Empty);
                int unreadMessages = await MessagesDb.GetUnreadedMessagesForBadge(string.Empty);
                int count = unreadMessages + unreadPosts;
                // Exceptions from the badge library are swallowed, so a launcher failure never
                // breaks the notification path that called this.
                try
                {
                    if (count == 0)
                    {
                        ShortcutBadger.RemoveCount(context);
                        return;
                    }
                    ShortcutBadger.ApplyCount(context, count);
                }
                catch { }
            }
        }

        /// <summary>
        /// Builds a broadcast PendingIntent to NotificationFunctionsReceiver for notification
        /// actions such as reply and mark-as-read. It carries the notification id, the user id and,
        /// when given, the friend or group id.
        /// </summary>
        private Android.App.PendingIntent CreateFunctionIntent(string userId, string friendId, NotifyWhat what, NotifyFunction action)
        {
            Intent notificationFunctionsIntent = new Intent(context, typeof(NotificationFunctionsReceiver));
            // The action string is the numeric value of NotifyFunction. This lets two actions on
            // the same notification differ by action even though they share the request code
            // what.Id.
            notificationFunctionsIntent.SetAction(((int)action).ToString());
            notificationFunctionsIntent.PutExtra(KEYMESSAGEID, what.Id);
            notificationFunctionsIntent.PutExtra(ActivityConsts.USERID, userId);
            if (!string.IsNullOrWhiteSpace(friendId))
            {
                notificationFunctionsIntent.PutExtra(ActivityConsts.FRIENDID, friendId);
            }
            // The request code is the notification id, so each notification gets its own
            // PendingIntent, and UpdateCurrent replaces the extras of an earlier one with the same
            // code and action. From API 31 a mutability flag is required, and Mutable lets the
            // system add inline reply text to the intent.
            return Android.App.PendingIntent.GetBroadcast(context, what.Id, notificationFunctionsIntent, (int)Build.VERSION.SdkInt >= 31 ? Android.App.PendingIntentFlags.UpdateCurrent | Android.App.PendingIntentFlags.Mutable : Android.App.PendingIntentFlags.UpdateCurrent);
        }

        /// <summary>
        /// Builds the PendingIntent that opens an activity from a notification. It uses either a
        /// media (call) intent or a chat-style intent cleared to the top of an existing task, and
        /// wraps it with its parent stack so Back moves up through the app's parent activities.
        /// </summary>
        private Android.App.PendingIntent CreatePendingIntent(string userId, string friendId, NotifyWhat what, Type activityType, bool mediaIntent, bool enableVideo, bool isCaller)
        {
            CommonFunctions cf = new CommonFunctions(context);
            Intent commIntent = mediaIntent ?
                cf.CreateMediaIntent(userId, friendId, enableVideo, isCaller, activityType) :
                cf.CreateCommIntent(userId, friendId, activityType).SetFlags(ActivityFlags.ClearTop).SetAction(Intent.ActionMain);
            // AddNextIntentWithParentStack adds the declared parent activities ahead of
            // commIntent. Index 0 is then the root of that stack.
            TaskStackBuilder builder = TaskStackBuilder.Create(context);
            builder.AddNextIntentWithParentStack(commIntent);
            // The user id is also put on the root intent, so the first activity of the rebuilt
            // stack knows which account to use.
            builder.EditIntentAt(0).PutExtra(ActivityConsts.USERID, userId);
            return builder.GetPendingIntent(what.Id, (int)Build.VERSION.SdkInt >= 31 ? (int)Android.App.PendingIntentFlags.UpdateCurrent | (int)Android.App.PendingIntentFlags.Mutable : (int)Android.App.PendingIntentFlags.UpdateCurrent);
        }

        /// <summary>
        /// Returns the display flags for a notification type. Before API 26 they come from the
        /// per-type settings, with the system default notification tone as fallback. On API 26+ the
        /// channel controls sound, light and vibration, so the result only records whether
        /// notifications are enabled at all.
        /// </summary>
        private async Task<NotifyWhat> GetNotificationDetails(NotificationType what, bool fromChannelCreation = false)
        {
            SettingsHelper settings = new SettingsHelper();
            NotifyWhat result;
            if ((int)Build.VERSION.SdkInt < 26)
            {
                result = await settings.GetNotificationSettings(what, RingtoneManager.GetDefaultUri(RingtoneType.Notification).ToString());
            }
            else
            {
                result = new NotifyWhat();
                // The non-short-circuit | always reads the global SHOWNOTIFICATIONS setting
                // (default true). When that setting is off and this is not channel creation, the
                // result is returned as constructed.
                if ((await SettingsDb.GetGlobalBoolValueAsync(SettingsDb.SHOWNOTIFICATIONS, true) | fromChannelCreation))
                {
                    result.LED = true;
                    result.Show = true;
                    result.Sound = true;
                    result.Vibrate = true;
                    result.Category = what;
                    result.Tone = RingtoneManager.GetDefaultUri(RingtoneType.Notification).ToString();
                }
            }
            return result;
        }

        /// <summary>
        /// Builds and posts one notification under what.Id and returns the builder so progress
        /// updates can reuse it. The category string "progress" switches to transfer mode: no
        /// avatar, alert only once, system upload or download icon, hidden on the lock screen and a
        /// 0–100 progress bar.
        /// </summary>
        private async Task<NotificationCompat.Builder> BuildAndShowNotification(string sender, string shortText, NotifyWhat what, NotificationCompat.Style longText, int count, bool headUp, string imageUrl, string category, Android.App.PendingIntent noteIntent, HashSet<NotificationCompat.Action> actions = null, int currentProgress = 0, bool download = false)
        {
            NotificationManagerCompat notificationManager = NotificationManagerCompat.From(context);
            string channelId = string.Empty;
            // On API 26+ the channel follows from what.Category. Callers must set Category, as
            // OnReceiveCode does explicitly, or the notification goes to the channel of the type's
            // default value.
            if ((int)Build.VERSION.SdkInt >= 26)
            {
                channelId = GetStandardChannelId(what.Category);
            }
            ImageFileUIHelper imageFileHelper = new ImageFileUIHelper(Android.App.Application.Context);
            // The sender avatar is loaded as a rounded bitmap only for non-progress notifications
            // that have an image URL. In every other case there is no large icon.
            Bitmap imageBitmap = category == "progress" || string.IsNullOrWhiteSpace(imageUrl) ? null : await imageFileHelper.GetRoundedBitmapFromUrl(imageUrl, 0, 0);

            NotificationCompat.Builder builder = (int)Build.VERSION.SdkInt < 26 ? new NotificationCompat.Builder(context) : new NotificationCompat.Builder(context, channelId);
            builder.SetWhen(0)
                .SetAutoCancel(true)
                .SetContentTitle(sender)
                .SetContentText(shortText)
                .SetContentIntent(noteIntent)
                .SetOnlyAlertOnce(category == "progress")
                .SetSmallIcon(category == "progress" ? download ? Android.Resource.Drawable.StatSysDownload : Android.Resource.Drawable.StatSysUpload : Resource.Drawable.ic_stat_cat);

            // SetNumber gives the count shown on the launcher badge long-press, used on API 26+
            // only. For example, OnNewMessage passes the number of unread messages it listed.
            if ((int)Build.VERSION.SdkInt >= 26 && count > 0)
            {
                builder.SetNumber(count);
            }
            // Progress notifications stay low-key: Min priority before API 26 (on later versions
            // the Min-importance channel does this) and secret visibility on every version. Other
            // notifications get high priority only when headUp is requested.
            if (category == "progress")
            {
                if ((int)Build.VERSION.SdkInt < 26)
                {
                    builder.SetPriority((int)Android.App.NotificationPriority.Min);
                }
                builder.SetVisibility(VISIBILITY_SECRET);
            }
            else
            {
                if (headUp)
                {
                    builder.SetPriority(PRIORITY_HIGH);
                }
            }

            if (actions != null)
            {
                foreach (NotificationCompat.Action action in actions)
                {
                    builder.AddAction(action);
                }
            }
            // Before API 26 the alerts are set on the notification itself. Lights and vibration go
            // in the defaults bit mask, and a sound is set from the stored tone URI only when
            // Sound is on.
            if ((int)Build.VERSION.SdkInt < 26)
            {
                if (what.LED || what.Sound || what.Vibrate)
                {
                    int defaults = 0;
                    if (what.LED)
                    {
                        defaults |= DEFAULT_LIGHTS;
                    }
                    if (what.Vibrate)
                    {
                        defaults |= DEFAULT_VIBRATE;
                    }
                    builder.SetDefaults(defaults);
                    if (what.Sound)
                    {
                        builder.SetSound(Android.Net.Uri.Parse(what.Tone));
                    }
                }
            }
            if (longText != null)
            {
                builder.SetStyle(longText);
            }
            if (category == "progress")
            {
                // The maximum is fixed at 100, so currentProgress is expected as a percentage. The
                // false argument makes the bar determinate.
                builder.SetProgress(100, currentProgress, false);
            }
            if (imageBitmap != null)
            {
                builder.SetLargeIcon(imageBitmap);
                imageBitmap.Dispose();
            }
            if (!string.IsNullOrWhiteSpace(category))
            {
                builder.SetCategory(category);
            }
            // Posting under the same id replaces any earlier notification with that id. Message,
            // post and read notifications therefore update in place per friend and group.
            notificationManager.Notify(what.Id, builder.Build());
            return builder;
        }

        /// <summary>
        /// Shows a missed-call notification with two actions: call back, which opens MediaActivity
        /// as the caller with the original video setting, and message back, which opens the chat.
        /// Nothing is shown when CALL notifications are disabled or the derived id is zero.
        /// </summary>
        public async void ShowCallNotification(string userId, string friendId, bool videoEnabled)
        {
            NotifyWhat what = await GetNotificationDetails(NotificationType.CALL);
            if (what.Show)
            {
                what.Id = await CreateNotificationId(userId, friendId, string.Empty, NotificationType.CALL);
                if (what.Id != 0)
                {
                    Android.App.PendingIntent defaultIntent = CreatePendingIntent(userId, friendId, what, ChatType, false, false, false);
                    Android.App.PendingIntent callIntent = CreatePendingIntent(userId, friendId, what, typeof(MediaActivity), true, videoEnabled, true);
                    // Both actions are built from intents that share the request code what.Id. The
                    // tap target and the message-back action are the same chat intent.
                    HashSet<NotificationCompat.Action> actions = new HashSet<NotificationCompat.Action>();
                    NotificationCompat.Action callbackAction = new NotificationCompat.Action(0, NoteResources.Callback, callIntent);
                    NotificationCompat.Action messagebackAction = new NotificationCompat.Action(0, NoteResources.Messageback, defaultIntent);
                    actions.Add(callbackAction);
                    actions.Add(messagebackAction);
                    ShortProfile friend = await FriendsDb.GetFriendProfile(userId, friendId);
                    string receiver = await GetReceiver(userId);
                    await BuildAndShowNotification(friend.Name, string.Format(NoteResources.MissedCall, receiver), what, null, 0, false, friend.Picture, "missed_call", defaultIntent, actions);
                }
            }
        }

        /// <summary>
        /// Switches the shared foreground service to an in-call notification that stays visible on
        /// the lock screen. If the service is already in the foreground it is first stopped there,
        /// then restarted with the call notification under service id 64, the id also used by sync
        /// and keep-alive.
        /// </summary>
        public async void OnCalling(string userId, string friendId, bool videoEnabled)
        {
            NotifyWhat what = await GetNotificationDetails(NotificationType.CALLING);
            what.Id = await CreateNotificationId(userId, friendId, string.Empty, NotificationType.CALL);
            if (what.Id != 0)
            {
                ShortProfile friend = await FriendsDb.GetFriendProfile(userId, friendId);
                Android.App.Notification note = CreateSyncCallingAndLocationNotification(NoteResources.Callback, string.Format(NoteResources.InCallWith, friend.Name), Android.Resource.Drawable.StatSysPhoneCall, true);
                // The second check runs after the stop, so the restart only happens once the
                // service is no longer in the foreground.
                if (ServiceRunHelper.IsServiceForground(context))
                {
                    ServiceHelper.StopFromForeground(true);
                }
                if (!ServiceRunHelper.IsServiceForground(context))
                {
                    int serviceId = 64;
                    ServiceHelper.StartToForeground(serviceId, note, true);
                }
            }
        }

        /// <summary>
        /// Cancels the notification with the id derived for CALLING, then takes the service out of
        /// the foreground. The service is taken out of the foreground even when the id is zero.
        /// </summary>
        public async void RemoveCallingNotification(string userId, string friendId)
        {
            int notifyId = await CreateNotificationId(userId, friendId, string.Empty, NotificationType.CALLING);
            if (notifyId != 0)
            {
                RemoveNotification(notifyId, false);
            }
            ServiceHelper.StopFromForeground(true);
        }

        /// <summary>
        /// Shows a login code and the requesting client's name as a heads-up warning notification.
        /// It has no tap intent and uses the fixed CodeNotifyId, so each new code replaces the
        /// previous one.
        /// </summary>
        public async void OnReceiveCode(string code, string client)
        {
            NotifyWhat what = new NotifyWhat()
            {
                LED = true,
                Sound = true,
                Vibrate = true,
                Id = CodeNotifyId,
                Category = NotificationType.WARNING
            };

            NotificationCompat.BigTextStyle longText = new NotificationCompat.BigTextStyle();
            longText.BigText(NoteResources.CodeBody + ' ' + code + "\r\n" + NoteResources.ClientName + ": " + client).SetSummaryText(NoteResources.CodeHeadline);

            // The "service" category and the WARNING channel set on what decide how the system
            // ranks and routes this notification on API 26+.
            await BuildAndShowNotification(PlatformHelper.AppName, NoteResources.CodeHeadline, what, longText, 0, true, string.Empty, "service", null);
        }

        /// <summary>
        /// Fixed id for the code notification, chosen outside the ranges that CreateNotificationId
        /// and CreateInvitesNotificationId produce for normal inputs.
        /// </summary>
        private readonly int CodeNotifyId = 32176387;

        public void OnAlwaysConnectedUsers(IEnumerable<string> acceptedUsers)
        {
            LogHelper.Debug("Notify", "OnAlwaysConnectedUsers");
        }

        /// <summary>
        /// Current id of the silent sync channel. Other ids starting with "SYNCCHANNEL" are deleted
        /// at startup.
        /// </summary>
        private readonly static string SYNCCHANNEL = "SYNCCHANNEL2";

        /// <summary>
        /// Prefix of every standard channel id, and the test the ChannelExists sweep uses to decide
        /// which channels it may delete.
        /// </summary>
        private readonly static string NOTIFYCHANNEL = "NOTIFYCHANNEL";

        private readonly static string KEEPALIVECHANNEL = "KEEPALIVECHANNEL1";

        /// <summary>
        /// RemoteInput key under which the inline reply text is stored on the reply action's
        /// intent.
        /// </summary>
        internal readonly static string KEYTEXTREPLY = "KEYTEXTREPLY";

        internal readonly static string KEYMESSAGEID = "KEYMESSAGEID";

        /// <summary>
        /// Starts the location foreground service with a hidden sync-channel notification under id
        /// 65. It does nothing while ServiceHelper already holds a location service.
        /// </summary>
        public void StartLocationService()
        {
            if (ServiceHelper.LocationService == null)
            {
                Android.App.Notification note = CreateSyncCallingAndLocationNotification(context.GetString(Resource.String.app_name), NoteResources.LocationRequest, Android.Resource.Drawable.IcInputAdd, false);
                int serviceId = 65;
                ServiceHelper.StartLocationToForeground(serviceId, note);
            }
        }

        /// <summary>
        /// Starts the sync foreground service under id 64 with a hidden notification. This only
        /// happens when the app is not in always-connected mode, where UpdateNotification owns the
        /// service notification, and the service is not already in the foreground.
        /// </summary>
        public void StartForegroundSync()
        {
            if (!Globals.AlwaysConnected)
            {
                if (!ServiceRunHelper.IsServiceForground(context))
                {
                    Android.App.Notification note = CreateSyncCallingAndLocationNotification(context.GetString(Resource.String.app_name), NoteResources.SyncWithFriends, Android.Resource.Drawable.StatNotifySync, false);
                    int serviceId = 64;
                    ServiceHelper.StartToForeground(serviceId, note, false);
                }
            }
        }

        /// <summary>
        /// Keeps the always-connected notification current. It shows "offline" until signaling has
        /// started, and after that the number of online users. Outside always-connected mode it
        /// takes the service out of the foreground instead.
        /// </summary>
        public void UpdateNotification()
        {
            if (!Globals.AlwaysConnected)
            {
                ServiceHelper.StopFromForeground(false);
                return;
            }
            string text = !Globals.Client.SignalingStarted ? GlobalResources.Offline :
                string.Format("{0}: {1}", GlobalResources.UsersOnline, Globals.UsersOnline.Count);
            if (text == null)
            {
                text = "";
            }
            NotificationCompat.Builder builder = (int)Build.VERSION.SdkInt < 26 ?
                new NotificationCompat.Builder(context) :
                new NotificationCompat.Builder(context, KEEPALIVECHANNEL);
            builder.SetAutoCancel(false)
                .SetSmallIcon(Resource.Drawable.ic_stat_cat)
                .SetContentTitle(context.GetString(Resource.String.app_name))
                .SetContentText(text);
            // On API 26+ the builder priority is ignored in favour of the keep-alive channel's
            // importance. Before API 26, Min keeps the persistent notification low in the shade.
            builder.SetPriority((int)Build.VERSION.SdkInt >= 26 ? (int)Android.App.NotificationPriority.Max : (int)Android.App.NotificationPriority.Min);
            builder.SetCategory(CATEGORY_SERVICE);
            Android.App.Notification note = builder.Build();
            int serviceId = 64;
            // If the service is already in the foreground, re-posting under the same id 64
            // replaces its notification text without restarting the service.
            if (!ServiceRunHelper.IsServiceForground(context))
            {
                ServiceHelper.StartToForeground(serviceId, note, false);
            }
            else
            {
                NotificationManagerCompat notificationManager = NotificationManagerCompat.From(context);
                notificationManager.Notify(serviceId, note);
            }
        }

        /// <summary>
        /// Posts one invite summary per account in invites. Each account has its own id from
        /// CreateInvitesNotificationId, so repeated calls update that account's notification
        /// instead of adding new ones.
        /// </summary>
        public async void OnInvites(HashSet<string> invites)
        {
            NotifyWhat what = await GetNotificationDetails(NotificationType.INVITE);
            if (what.Show)
            {                
                foreach (string userId in invites)
                {
                    // what is shared across loop iterations, so each pass must set a new Id before
                    // building that account's intent and notification.
                    what.Id = await CreateInvitesNotificationId(userId);
                    if (what.Id != 0)
                    {
                        Android.App.PendingIntent inviteIntent = CreatePendingIntent(userId, string.Empty, what, typeof(InvitesActivity), false, false, false);
                        string receiver;
                        InviteCounts inviteCounts = await FriendsDb.GetInviteCounts(userId);

                        NotificationCompat.InboxStyle longText = new NotificationCompat.InboxStyle();
                        longText.AddLine(GlobalResources.Invites + ":");
                        // The short text starts as a label and is then replaced or extended per
                        // count. For example, 2 new and 1 accepted gives "<Invites>: 2
                        // <AcceptedInvites>: 1", with both labels taken from GlobalResources. Zero
                        // counts add no line.
                        string shortText = GlobalResources.Invites + ":";
                        if (inviteCounts.NewInvites > 0)
                        {
                            longText.AddLine(string.Format("{0}: {1}", GlobalResources.Invites, inviteCounts.NewInvites));
                            shortText = string.Format("{0}: {1}", GlobalResources.Invites, inviteCounts.NewInvites);
                        }
                        if (inviteCounts.Accepted > 0)
                        {
                            longText.AddLine(string.Format("{0}: {1}", GlobalResources.AcceptedInvites, inviteCounts.Accepted));
                            if (!string.IsNullOrWhiteSpace(shortText))
                            {
                                shortText += " ";
                            }
                            shortText += string.Format("{0}: {1}", GlobalResources.AcceptedInvites, inviteCounts.Accepted);
                        }
                        if (inviteCounts.NotAccepted > 0)
                        {
                            longText.AddLine(string.Format("{0}: {1}", GlobalResources.NotAcceptedInvites, inviteCounts.NotAccepted));
                            if (!string.IsNullOrWhiteSpace(shortText))
                            {
                                shortText += " ";
                            }
                            shortText += string.Format("{0}: {1}", GlobalResources.NotAcceptedInvites, inviteCounts.NotAccepted);
                        }
                        longText.SetSummaryText(shortText);
                        receiver = await GetReceiver(userId);
                        await BuildAndShowNotification(receiver, shortText, what, longText, 0, false, string.Empty, "msg", inviteIntent);
                    }
                }
            }
        }

        /// <summary>
        /// Cancels one notification by id and refreshes the launcher badge, so the badge matches
        /// the remaining unread items.
        /// </summary>
        public void RemoveNotification(int notificationId, bool singleNotification = false)
        {
            NotificationManagerCompat notificationManager = NotificationManagerCompat.From(context);
            notificationManager.Cancel(notificationId);
            UpdateBadge();
        }

        /// <summary>
        /// Serialises the reads and writes of progressNotes between the progress-update and
        /// progress-removal methods. These run as overlapping async void calls.
        /// </summary>
        private readonly SemaphoreSlim upDownLock = new SemaphoreSlim(1, 1);

        /// <summary>
        /// Shows or advances a file transfer's progress notification. The percentage is read from
        /// the data peer's handler for progressId. The first call for an id builds the notification
        /// and stores its builder, and later calls only move the bar. Nothing happens without a
        /// data peer or handler.
        /// </summary>
        public async void OnUpDownProgress(string userId, string friendId, MessageType type, string progressId, bool download)
        {
            NotifyWhat what = new NotifyWhat() { Show = true, Category = NotificationType.PROGRESS };
            // Including progressId gives each transfer with the same friend its own notification.
            // See CreateNotificationId for how the string changes the id.
            what.Id = await CreateNotificationId(userId, friendId, string.Empty, NotificationType.PROGRESS, progressId);
            DataPeer peer = (DataPeer)Globals.Client.Rtc.GetPeer(new PeerUsers() { UserId = userId, FriendId = friendId }, PeerType.Data);
            if (peer != null)
            {
                DataHandler handler = peer.Handler;
                if (handler != null)
                {
                    int progress = handler.Helper.GetProgress(progressId);
                    await upDownLock.WaitAsync();
                    try
                    {
                        // The fast path reuses the stored builder, so title, icon and channel stay
                        // as first built and only the bar changes.
                        if (progressNotes.ContainsKey(what.Id))
                        {
                            NotificationCompat.Builder builder = progressNotes[what.Id];
                            builder.SetProgress(100, progress, false);
                            NotificationManagerCompat notificationManager = NotificationManagerCompat.From(context);
                            notificationManager.Notify(what.Id, builder.Build());
                        }
                        else
                        {
                            ShortProfile friend = await FriendsDb.GetFriendProfile(userId, friendId);
                            string typeStr = string.Empty;
                            switch (type)
                            {
                                case MessageType.File:
                                    typeStr = GlobalResources.File;
                                    break;
                                case MessageType.Picture:
                                    typeStr = GlobalResources.Image;
                                    break;
                                case MessageType.Video:
                                    typeStr = GlobalResources.Video;
                                    break;
                                case MessageType.Audio:
                                    typeStr = GlobalResources.Audio;
                                    break;
                            }
                            // No notification is created for an unknown friend or for message
                            // types other than file, picture, video and audio. A later call for
                            // the same id will try again. The sync foreground service is started
                            // first, keeping the process in the foreground during the transfer.
                            if (friend != null && !string.IsNullOrWhiteSpace(typeStr))
                            {
                                StartForegroundSync();
                                string receiver = await GetReceiver(userId);
                                NotificationCompat.Builder builder = await BuildAndShowNotification(receiver, string.Format(download ? GlobalResources.DownloadFrom : GlobalResources.UploadTo, typeStr, friend.Name), what, null, 0, false, string.Empty, "progress", null, null, progress, download);
                                progressNotes.Add(what.Id, builder);
                            }
                        }
                    }
                    catch (Exception e)
                    {
                        LogHelper.Debug("OnUpDownProgress", e.Message);
                    }
                    finally
                    {
                        upDownLock.Release();
                    }
                }
            }
        }

        /// <summary>
        /// Cancels a transfer notification and drops its builder, so a new transfer that reuses the
        /// id starts fresh. Afterwards the service is taken out of the foreground.
        /// </summary>
        public async void RemoveUpDownProgressNotification(string userId, string friendId, string progressId)
        {
            int notifyId = await CreateNotificationId(userId, friendId, string.Empty, NotificationType.PROGRESS, progressId);
            if (notifyId != 0)
            {
                RemoveNotification(notifyId, false);
                // This uses upDownLock, so it is in step with OnUpDownProgress.
                await upDownLock.WaitAsync();
                try
                {
                    if (progressNotes.ContainsKey(notifyId))
                    {
                        progressNotes.Remove(notifyId);
                    }
                }
                finally
                {
                    upDownLock.Release();
                }
                // This runs after each removed transfer, whether or not other transfers are still
                // listed in progressNotes.
                ServiceHelper.StopFromForeground(false);
            }
        }

        /// <summary>
        /// Notifies that the friend has read this account's messages. In a group, the group name is
        /// added to the title and tapping opens the group chat rather than the friend's chat.
        /// </summary>
        public async void OnReaded(string userId, string friendId, string groupId)
        {
            NotifyWhat what = await GetNotificationDetails(NotificationType.READED);
            if (what.Show)
            {
                what.Id = await CreateNotificationId(userId, friendId, groupId, NotificationType.READED, "");
                if (what.Id != 0)
                {
                    // The chat target is the group when groupId is set, otherwise the friend.
                    // OnNewMessage and RemoveAllNotifications use the same rule.
                    Android.App.PendingIntent chatPendingIntent = CreatePendingIntent(userId, string.IsNullOrWhiteSpace(groupId) ? friendId : groupId, what, ChatType, false, false, false);
                    string receiver = await GetReceiver(userId);
                    string shortText = NoteResources.MessagesReaded;
                    ShortProfile group = null;
                    if (!string.IsNullOrWhiteSpace(groupId))
                    {
                        group = await FriendsDb.GetFriendProfile(userId, groupId);
                    }
                    ShortProfile friend = await FriendsDb.GetFriendProfile(userId, friendId);
                    string title = friend.Name + (group == null ? string.Empty : " (" + group.Name + ")");
                    NotificationCompat.BigTextStyle longText = new NotificationCompat.BigTextStyle()
                    .BigText(string.Format(NoteResources.HasReadMessages, receiver))
                    .SetSummaryText(shortText);
                    await BuildAndShowNotification(title, shortText, what, longText, 0, false, friend.Picture, "status", chatPendingIntent, null);
                }
            }
        }

        /// <summary>
        /// Shows a new-posts notification from a friend. Tapping opens FriendActivity, and the
        /// number shown is the unread-post badge count.
        /// </summary>
        public async void OnNewPost(string userId, string friendId)
        {
            NotifyWhat what = await GetNotificationDetails(NotificationType.POSTS);
            if (what.Show)
            {
                what.Id = await CreateNotificationId(userId, friendId, string.Empty, NotificationType.POSTS, "");
                if (what.Id != 0)
                {
                    Android.App.PendingIntent postPendingIntent = CreatePendingIntent(userId, friendId, what, typeof(FriendActivity), false, false, false);
                    string receiver = await GetReceiver(userId);
                    ShortProfile friend = await FriendsDb.GetFriendProfile(userId, friendId);
                    string shortText = NoteResources.NewPosts;
                    NotificationCompat.BigTextStyle longText = new NotificationCompat.BigTextStyle()
                    .BigText(string.Format(NoteResources.PostWritten, receiver))
                    .SetSummaryText(shortText);
                    int count = await PostsDb.GetUnreadedPostsForBadge(string.Empty);
                    await BuildAndShowNotification(friend.Name, shortText, what, longText, count, false, friend.Picture, "msg", postPendingIntent);
                }                
            }
            // The badge is refreshed even when post notifications are disabled, so the count stays
            // current.
            UpdateBadge();
        }

        /// <summary>
        /// Shows a heads-up warning about a friend. Only NotInFriendList produces text, so other
        /// warning types and unknown friends end without a notification.
        /// </summary>
        public async void OnWarning(string userId, string friendId, WarningType type)
        {
            NotifyWhat what = await GetNotificationDetails(NotificationType.WARNING);
            if (what.Show)
            {
                what.Id = await CreateNotificationId(userId, friendId, string.Empty, NotificationType.WARNING, "");
                if (what.Id != 0)
                {
                    ShortProfile friend = await FriendsDb.GetFriendProfile(userId, friendId);
                    if (friend != null)
                    {
                        string Text = string.Empty;
                        switch (type)
                        {
                            case WarningType.NotInFriendList:
                                Text = string.Format(GlobalResources.NotInFriendlist, friend.Name);
                                break;
                        }
                        if (!string.IsNullOrWhiteSpace(Text))
                        {
                            string shortText = NoteResources.Warning;
                            NotificationCompat.BigTextStyle longText = new NotificationCompat.BigTextStyle().BigText(Text).SetSummaryText(shortText);
                            Android.App.PendingIntent postPendingIntent = CreatePendingIntent(userId, friendId, what, ChatType, false, false, false);
                            await BuildAndShowNotification(friend.Name, shortText, what, longText, 0, true, friend.Picture, "msg", postPendingIntent);
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Shows an inbox-style list of up to five unread messages for a friend or group chat, with
        /// inline reply and mark-as-read actions. The same id is reused per chat, so each new
        /// message replaces the previous summary.
        /// </summary>
        public async void OnNewMessage(string userId, string friendId, string groupId)
        {
            NotifyWhat what = await GetNotificationDetails(NotificationType.MESSAGE);
            if (what.Show)
            {
                ShortProfile group = string.IsNullOrWhiteSpace(groupId) ? null : await FriendsDb.GetFriendProfile(userId, groupId);
                // A group id whose profile cannot be found is cleared. The message is then treated
                // as a direct chat for the id, title and intents.
                if (group == null)
                {
                    groupId = string.Empty;
                }
                what.Id = await CreateNotificationId(userId, friendId, groupId, NotificationType.MESSAGE, "");
                if (what.Id != 0)
                {
                    ShortProfile friend = await FriendsDb.GetFriendProfile(userId, friendId);
                    // The limit of five keeps the inbox list short. The same Count is used in the
                    // "n messages written" line and for SetNumber, so both show how many were
                    // listed.
                    List<ChatMessage> unreadedMessages = await MessagesDb.GetUnreadedMessagesForNotification(userId, friendId, groupId, 5);
                    if (unreadedMessages.Count > 0)
                    {

                        string receiver = await GetReceiver(userId);
                        string title = friend.Name + (group == null ? string.Empty : " (" + group.Name + ")");
                        string shortText = NoteResources.NewMessages;
                        NotificationCompat.InboxStyle longText = new NotificationCompat.InboxStyle().SetSummaryText(shortText);
                        longText.AddLine(string.Format(NoteResources.MessageWritten, unreadedMessages.Count, receiver) + ":");
                        foreach (ChatMessage message in unreadedMessages)
                        {
                            // Announcement messages carry a JSON payload whose own type picks the
                            // line format below. The type is changed only on this fetched object.
                            if (message.Type == MessageType.Announcement)
                            {
                                Announcement announcement = JsonHelper.ConvertToObject<Announcement>(message.Message);
                                message.Type = announcement.Type;
                            }
                            switch (message.Type)
                            {
                                case MessageType.Location:
                                    longText.AddLine("- " + ProfilesResources.Location + " -");
                                    break;
                                case MessageType.File:
                                    longText.AddLine("- " + GlobalResources.File + " -");
                                    break;
                                case MessageType.Picture:
                                    longText.AddLine("- " + GlobalResources.Image + " -");
                                    break;
                                case MessageType.Video:
                                    longText.AddLine("- " + GlobalResources.Video + " -");
                                    break;
                                case MessageType.Audio:
                                    longText.AddLine("- " + GlobalResources.Audio + " -");
                                    break;
                                case MessageType.Text:
                                    TextMessage text = ConversationHelper.GetMessage(message.Message, true);
                                    longText.AddLine(text.Text);
                                    break;
                                default:
                                    longText.AddLine(message.Message);
                                    break;
                            }
                        }
                        // Tapping opens the chat, while the actions below go to
                        // NotificationFunctionsReceiver. All of them target the group when one is
                        // set.
                        Android.App.PendingIntent chatPendingIntent = CreatePendingIntent(userId, string.IsNullOrWhiteSpace(groupId) ? friendId : groupId, what, ChatType, false, false, false);
                        HashSet<NotificationCompat.Action> actions = new HashSet<NotificationCompat.Action>();
                        // The reply action carries a RemoteInput under KEYTEXTREPLY, so the system
                        // shows a text field and adds the typed reply to this mutable intent.
                        Android.App.PendingIntent inlineIntent = CreateFunctionIntent(userId, string.IsNullOrWhiteSpace(groupId) ? friendId : groupId, what, NotifyFunction.Reply);
                        var remoteInput = new RemoteInput.Builder(KEYTEXTREPLY).SetLabel(GlobalResources.Answer).Build();
                        NotificationCompat.Action replyAction = new NotificationCompat.Action.Builder(
                            0,
                            GlobalResources.Answer,
                            inlineIntent)
                            .AddRemoteInput(remoteInput)
                            .Build();
                        actions.Add(replyAction);
                        // Mark-as-read shares the request code what.Id with the reply intent and
                        // differs only by its action string.
                        Android.App.PendingIntent intent = CreateFunctionIntent(userId, string.IsNullOrWhiteSpace(groupId) ? friendId : groupId, what, NotifyFunction.MarkAsReaded);
                        NotificationCompat.Action readedAction =
                            new NotificationCompat.Action.Builder(
                                0,
                                NoteResources.MarkAsReaded,
                                intent)
                                .Build();
                        actions.Add(readedAction);
                        // headUp is true, so on API 26+ the MESSAGE channel's High importance and,
                        // on older versions, PRIORITY_HIGH let the notification pop up.
                        await BuildAndShowNotification(title, shortText, what, longText, unreadedMessages.Count, true, friend.Picture, "msg", chatPendingIntent, actions);
                    }
                }
            }
            // The badge is updated whether or not a notification was shown.
            UpdateBadge();
        }

        /// <summary>
        /// Invite ids are 1000 plus the account's numeric id. For example, account 5 gives 1005.
        /// </summary>
        private async Task<int> CreateInvitesNotificationId(string UserId)
        {
            int AccountId = await IDsMaxDb.GetAccountId(UserId);
            return 1000 + AccountId;
        }

        /// <summary>
        /// Derives a notification id by adding a per-type block, the numeric friend and group ids
        /// and the character-code sum of ProgressId. For example, with a type whose value is 2,
        /// friend 7, group 0 and ProgressId "ab" (97 + 98 = 195), the id is 3000 + 7 + 0 + 195 =
        /// 3202. Show and remove calls must pass the same inputs to reach the same notification.
        /// </summary>
        private async Task<int> CreateNotificationId(string UserId, string FriendId, string GroupId, NotificationType NotifyType, string ProgressId = "")
        {
            int ProgressIdInt = 0;
            if (!string.IsNullOrWhiteSpace(ProgressId))
            {
                // Each char is added by its UTF-16 code, so strings with the same characters in
                // any order give the same sum.
                foreach (char chr in ProgressId)
                {
                    ProgressIdInt += chr;
                }
            }
            int UserType = ((int)NotifyType + 1) * 1000;
            int FriendId2 = await IDsMaxDb.GetFriendId(UserId, FriendId);
            int UserFriendId = UserType + FriendId2;
            int GroupId2 = await IDsMaxDb.GetFriendId(UserId, GroupId);
            return UserFriendId + GroupId2 + ProgressIdInt;
        }

        /// <summary>
        /// Returns the account's display name followed by its provider in parentheses. This
        /// identifies which signed-in account a notification belongs to.
        /// </summary>
        private async Task<string> GetReceiver(string UserId)
        {
            UserInfo user = await AccountsDb.GetAccountProfileAsync(UserId);
            return string.Format("{0} ({1})", user.Name, user.Provider);
        }

        #region friends

        /// <summary>
        /// Cancels the invite summary for an account using the same id formula as OnInvites.
        /// </summary>
        public async void RemoveInvitesNotification(string UserId)
        {
            int notifyId = await CreateInvitesNotificationId(UserId);
            if (notifyId != 0)
            {
                RemoveNotification(notifyId, false);
            }
        }

        /// <summary>
        /// Cancels a chat's message notification. GroupId must match what OnNewMessage used, so a
        /// direct chat needs an empty group. The badge is refreshed again after the removal.
        /// </summary>
        public async void RemoveMessageNotification(string UserId, string FriendId, string GroupId)
        {
            int notifyId = await CreateNotificationId(UserId, FriendId, GroupId, NotificationType.MESSAGE);
            if (notifyId != 0)
            {
                RemoveNotification(notifyId, false);
            }
            UpdateBadge();
        }

        /// <summary>
        /// Cancels the post notification for a friend, again deriving the id with an empty group
        /// exactly as OnNewPost did.
        /// </summary>
        public async void RemovePostNotification(string UserId, string FriendId)
        {
            int notifyId = await CreateNotificationId(UserId, FriendId, string.Empty, NotificationType.POSTS);
            if (notifyId != 0)
            {
                RemoveNotification(notifyId, true);
            }
        }

        /// <summary>
        /// Cancels a read-receipt notification. FriendId and GroupId must match the OnReaded call
        /// that created it.
        /// </summary>
        public async void RemoveReadedNotification(string UserId, string FriendId, string GroupId)
        {
            int notifyId = await CreateNotificationId(UserId, FriendId, GroupId, NotificationType.READED);
            if (notifyId != 0)
            {
                RemoveNotification(notifyId, true);
            }
        }

        /// <summary>
        /// Cancels a friend's warning notification by re-deriving the id OnWarning used.
        /// </summary>
        public async void RemoveWarningNotification(string UserId, string FriendId)
        {
            int notifyId = await CreateNotificationId(UserId, FriendId, string.Empty, NotificationType.WARNING);
            if (notifyId != 0)
            {
                RemoveNotification(notifyId, false);
            }
        }

        /// <summary>
        /// Cancels a missed-call notification using the same inputs as ShowCallNotification.
        /// </summary>
        public async void RemoveCallNotification(string UserId, string FriendId)
        {
            int notifyId = await CreateNotificationId(UserId, FriendId, string.Empty, NotificationType.CALL);
            if (notifyId != 0)
            {
                RemoveNotification(notifyId, false);
            }
        }

        /// <summary>
        /// Handles an incoming call by opening the call screen with the call's ticks, in a new
        /// task. If another call is already active, an InCall message is first sent back to the
        /// caller, and the screen is still opened.
        /// </summary>
        public async void OnCallReceived(string userId, string friendId, long ticks, bool videoEnabled)
        {
            if (Globals.Client.Rtc.IsInCall)
            {
                _ = await Globals.Client.HandleMessageToSendAsync(userId, friendId, RtcDataType.InCall, null);
            }
            CommonFunctions cf = new CommonFunctions(context);
            bool UseCallPopup = await SettingsDb.GetGlobalBoolValueAsync(SettingsDb.USERCALLPOPOUT, true);
            // The popup is used only when the call-popup setting (default true) is on and the user
            // is present. Otherwise the full CallActivity is started.
            Intent mediaIntent = cf.CreateMediaIntent(userId, friendId, videoEnabled, true, UseCallPopup && AndroidHelper.IsUserPresent() ? typeof(CallPopup) : typeof(CallActivity));
            mediaIntent.PutExtra(ActivityConsts.TICKS, ticks);
            mediaIntent.AddFlags(ActivityFlags.NewTask | ActivityFlags.ClearTop);
            context.StartActivity(mediaIntent);
        }

        /// <summary>
        /// Clears a chat's notifications. For a group, the read and message notifications are
        /// removed for every recipient of the handler under that group id. For a direct chat, the
        /// warning, read and message notifications are removed.
        /// </summary>
        public void RemoveAllNotifications(string UserId, string FriendId, bool IsGroup, PeerHelper Handler)
        {
            if (IsGroup)
            {
                foreach (string otherUserId in Handler.Receipients)
                {
                    Globals.Notify.RemoveReadedNotification(UserId, otherUserId, FriendId);
                    Globals.Notify.RemoveMessageNotification(UserId, otherUserId, FriendId);
                }
            }
            else
            {
                Globals.Notify.RemoveWarningNotification(UserId, FriendId);
                Globals.Notify.RemoveReadedNotification(UserId, FriendId, string.Empty);
                Globals.Notify.RemoveMessageNotification(UserId, FriendId, string.Empty);
            }
        }

        #endregion friends

        /// <summary>
        /// The Lazy wrapper builds the helper, and so creates the channels, only on the first
        /// Instance access, and only once even if several threads ask at the same time.
        /// </summary>
        private readonly static Lazy<NotificationHelper> instance = new Lazy<NotificationHelper>(() => {
            return new NotificationHelper();
        });

        internal static NotificationHelper Instance
        {
            get
            {
                return instance.Value;
            }
        }
    }
}
