/*
 * Counts down per-message lifetimes in seconds, and reports or removes messages whose time has run
 * out. GetCurrentLifetime turns a stored lifetime and a set of timestamps into the seconds still
 * left. HandleMessagesLifetime works only after Start: it polls a caller-supplied list on a
 * background task and raises OnItemHandled with each item's index and remaining time.
 * HandleExpiredMessages makes one pass over messages from MessagesDb and deletes the expired ones.
 * Both paths check and set the shared lifetimeHandled flag under one semaphore, so a new pass is
 * refused while that flag is set.
 */
using System;
using System.Collections.Generic;
using System.Reflection;
using System.Threading;
using System.Threading.Tasks;
using Torrobex.Communication;
using Torrobex.Data;
using Torrobex.Logs;
using Torrobex.Shared;

namespace Torrobex.Shared
{
    internal class LifetimeInfo
    {
        [Obfuscation(Exclude = true)]
        public int Lifetime { get; set; }

        [Obfuscation(Exclude = true)]
        public ItemRefreshMode Mode { get; set; }
    }

    internal class LifetimeHandler
    {
        /// <summary>
        /// Upper bound in seconds; larger lifetimes are clamped to it before the remaining time is
        /// computed.
        /// </summary>
        internal static readonly int MAXLIFETIME = 60;
        private bool isRunning = false;
        private bool lifetimeHandled = false;
        /// <summary>
        /// When true, the first expired item found in a pass clears lifetimeHandled. That ends the
        /// polling loop after the pass's delay.
        /// </summary>
        private readonly bool stopIfExpired = false;
        private List<ILifetimeItem> messages;
        private readonly SemaphoreSlim messagesLock = new SemaphoreSlim(1, 1);

        /// <summary>
        /// Example: a lifetime of 90 is clamped to 60. If the latest timestamp in times is 25
        /// seconds ago, the result is 35. When GetTimeState reports None, the clamped lifetime is
        /// returned unchanged.
        /// </summary>
        private static int GetCurrentLifetime(int lifetime, SortedSet<long> times)
        {
            // Check for max size
            if (lifetime > MAXLIFETIME)
                lifetime = MAXLIFETIME;

            int currentLifeTime;
            // If time is starting
            if (ConversationHelper.GetTimeState(times) == TimeState.None)
            {
                currentLifeTime = lifetime;
            }
            else
            {
                // Calculate current seconds
                var lastTime = 0L;
                var now = DateTime.UtcNow.Ticks;
                foreach (var tick in times)
                {
                    if (lastTime < tick)
                        lastTime = tick;
                }

                // Convert.ToInt32 rounds the elapsed seconds to the nearest whole number, with
                // halves going to even.
                currentLifeTime = lifetime - Convert.ToInt32(TimeSpan.FromTicks(now - lastTime).TotalSeconds);
            }

            return currentLifeTime;
        }

        internal LifetimeHandler(bool StopIfExpired = false)
        {
            stopIfExpired = StopIfExpired;
        }
        internal delegate void ItemHandledEvent(int index, int lifetime, bool expired);
        internal event ItemHandledEvent OnItemHandled;

        /// <summary>
        /// Zero means no limit and shows the Endless text; any other value is shown in seconds, so
        /// 45 becomes "45s".
        /// </summary>
        internal static string GetLifeTimeSummary(int lifetime)
        {
            return Resources.Strings.GlobalResources.Lifetime + " - " + Resources.Strings.GlobalResources.Current + ": " + (lifetime == 0 ? Resources.Strings.GlobalResources.Endless : $"{lifetime}s");
        }

        /// <summary>
        /// HandleMessagesLifetime does nothing until this is called. Stop lets a running loop exit
        /// after its current delay.
        /// </summary>
        internal void Start()
        {
            isRunning = true;
        }

        internal void Stop() 
        {
            isRunning = false;
        }

        internal void HandleMessagesLifetime(List<ILifetimeItem> messages)
        {
            // The background loop reads this field on every pass, so replacing the list while the
            // loop runs switches it to the new list.
            this.messages = messages;
            HandleMessagesLifetime();
        }
        private async void HandleMessagesLifetime()
        {
            if (!isRunning || lifetimeHandled)
                return;
            await messagesLock.WaitAsync().ConfigureAwait(false);
            try
            {
                if (isRunning && !lifetimeHandled)
                {
                    lifetimeHandled = true;
                    // Start the background task
                    await Task.Factory.StartNew(async () =>
                    {
                        try
                        {
                            List<ILifetimeItem> currMessages;
                            do
                            {
                                var delay = 1000;
                                // Candidates have a nonzero lifetime and are either received, or
                                // sent by the user when DeleteOwnLifetime is on. Sent items count
                                // from SentTicks and received ones from ReadedTicks.
                                currMessages = messages.FindAll(i => i.Lifetime != 0 && (!i.IsSender || Globals.DeleteOwnLifetime));
                                foreach (var message in currMessages)
                                {
                                    // Calculate current lifetime
                                    var currLife = GetCurrentLifetime(message.Lifetime, message.IsSender ? message.SentTicks : message.ReadedTicks);
                                    // -1000 marks an item as expired. Otherwise the stored
                                    // Lifetime is left as it is, so a counting item is reported on
                                    // each pass with its new remaining seconds.
                                    if (currLife < 1)
                                        message.Lifetime = -1000;

                                    // If lifetime changed
                                    if (message.Lifetime != currLife)
                                    {
                                        // The index is looked up in the full list, not the
                                        // filtered one, so handlers get positions in the list
                                        // passed to HandleMessagesLifetime.
                                        var index = messages.FindIndex(i => i.MessageId == message.MessageId);
                                        if (index != -1)
                                            OnItemHandled?.Invoke(index, currLife, message.Lifetime == -1000);
                                    }

                                    // If expired
                                    if (message.Lifetime == -1000)
                                    {
                                        delay = 2000;
                                        if (stopIfExpired)
                                            lifetimeHandled = false;

                                        // Breaking after an expired item leaves later items for
                                        // the next pass, which then waits 2000 ms instead of 1000.
                                        break;
                                    }
                                }

                                // Recheck in 1s
                                await Task.Delay(delay).ConfigureAwait(false);
                            }
                            while (isRunning && currMessages?.Count > 0 && lifetimeHandled);
                        }
                        catch (Exception ex)
                        {
                            LogHelper.Debug(nameof(HandleMessagesLifetime), ex.Message);
                        }
                        finally
                        {
                            // Clearing the flag lets a later call start a new pass once this one
                            // ends, including when it ends with an exception.
                            lifetimeHandled = false;
                        }
                    }, CancellationToken.None, TaskCreationOptions.LongRunning, TaskScheduler.Default).ConfigureAwait(false);
                }
            }
            catch (Exception ex)
            {
                LogHelper.Debug(nameof(HandleMessagesLifetime), ex.Message);
            }
            finally
            {
                messagesLock.Release();
            }
        }
        /// <summary>
        /// Unlike HandleMessagesLifetime, this ignores isRunning and makes one pass rather than
        /// looping.
        /// </summary>
        internal async void HandleExpiredMessages()
        {
            if (lifetimeHandled)
                return;
            await messagesLock.WaitAsync().ConfigureAwait(false);
            try
            {
                if (!lifetimeHandled)
                {
                    lifetimeHandled = true;
                    await Task.Factory.StartNew(async () =>
                    {
                        try
                        {
                            // Check messages with lifetime
                            var messages = await MessagesDb.GetLifetimeMessages().ConfigureAwait(false);
                            if (messages.Count > 0)
                            {
                                // Group messages are deleted under their GroupId, others under the
                                // friend id, in both cases together with the owning user id.
                                foreach (var message in messages)
                                {
                                    // Calculate current
                                    var currLife = GetCurrentLifetime(message.Lifetime, message.IsSender ? message.SentTicks : message.ReadedTicks);
                                    // If expired
                                    if (currLife < 1)
                                    {
                                        // Delete
                                        await ConversationHelper.DeleteMessage(message.Users.UserId, message.IsGroup ? message.GroupId : message.Users.FriendId, message.IsGroup, message).ConfigureAwait(false);
                                    }
                                }
                            }

                        }
                        catch (Exception ex)
                        {
                            LogHelper.Debug(nameof(HandleExpiredMessages), ex.Message);
                        }
                        finally
                        {
                            lifetimeHandled = false;
                        }
                    }, CancellationToken.None, TaskCreationOptions.LongRunning, TaskScheduler.Default).ConfigureAwait(false);
                }
            }
            catch (Exception ex)
            {
                LogHelper.Debug(nameof(HandleExpiredMessages), ex.Message);
            }
            finally
            {
                messagesLock.Release();
            }
        }
    }
}
