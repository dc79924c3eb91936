/*
 * Blocks the calling thread until an async delegate finishes. It installs a private
 * SynchronizationContext, pumps that context's queue on the calling thread until the delegate
 * signals the end, then restores the previous context and rethrows any captured exception with its
 * original stack. Awaits inside the delegate resume through that context, so their continuations
 * run on the calling thread. IsNotFaulted is a separate helper that logs a faulted task and
 * reports it.
 */
using Torrobex.Logs;
using System;
using System.Collections.Generic;
using System.Runtime.ExceptionServices;
using System.Threading;
using System.Threading.Tasks;

namespace Torrobex.Shared
{
    internal class AsyncHelper
    {
        /// <summary>
        /// Returns false only for a faulted task and logs the exception message under tag. Canceled
        /// or still-running tasks give true. Example: a task that threw yields false and one Error
        /// log entry.
        /// </summary>
        internal static bool IsNotFaulted(string tag, string taskAction, Task taskToProof)
        {
            var err = true;
            if (taskToProof.IsFaulted)
            {
                err = false;
                if (taskToProof.Exception != null)
                    LogHelper.Error(tag, taskAction + " - " + taskToProof.Exception.Message);
            }
            return err;
        }

        internal static void RunSync(Func<Task> task)
        {
            // The previous context is put back after the loop, so the caller's context is
            // unchanged when this returns.
            var currentContext = SynchronizationContext.Current;
            var synch = new ExclusiveSynchronizationContext();
            SynchronizationContext.SetSynchronizationContext(synch);
            synch.Post(async _ =>
            {
                try
                {
                    await task();
                }
                catch (Exception e)
                {
                    // Stored and rethrown to the caller after the loop ends.
                    synch.InnerException = e;
                    throw;
                }
                finally
                {
                    // EndMessageLoop sits in finally, so the loop stops after both success and
                    // failure. Without it, BeginMessageLoop would wait forever.
                    synch.EndMessageLoop();
                }
            }, null);
            synch.BeginMessageLoop();

            SynchronizationContext.SetSynchronizationContext(currentContext);
            if (synch.InnerException != null)
                ExceptionDispatchInfo.Capture(synch.InnerException).Throw();
        }

        internal static T RunSync<T>(Func<Task<T>> task)
        {
            var currentContext = SynchronizationContext.Current;
            var synch = new ExclusiveSynchronizationContext();
            SynchronizationContext.SetSynchronizationContext(synch);
            // Rethrows the task's exception if task throws.
            T ret = default(T);
            synch.Post(async _ =>
            {
                try
                {
                    ret = await task();
                }
                catch (Exception e)
                {
                    synch.InnerException = e;
                    throw;
                }
                finally
                {
                    synch.EndMessageLoop();
                }
            }, null);
            synch.BeginMessageLoop();

            SynchronizationContext.SetSynchronizationContext(currentContext);
            if (synch.InnerException != null)
                ExceptionDispatchInfo.Capture(synch.InnerException).Throw();
            return ret;
        }


        /// <summary>
        /// Single-consumer context. Post enqueues under a lock and signals the event, and the loop
        /// runs the items in order, waiting whenever the queue is empty.
        /// </summary>
        private class ExclusiveSynchronizationContext : SynchronizationContext
        {
            private bool done;
            internal Exception InnerException { get; set; }
            private readonly AutoResetEvent workItemsWaiting = new AutoResetEvent(false);
            private readonly Queue<Tuple<SendOrPostCallback, object>> items =
                new Queue<Tuple<SendOrPostCallback, object>>();

            /// <summary>
            /// Send would have to block until its own thread ran the callback, so it is refused.
            /// </summary>
            public override void Send(SendOrPostCallback d, object state)
            {
                throw new NotSupportedException("We cannot send to our same thread");
            }

            public override void Post(SendOrPostCallback d, object state)
            {
                lock (items)
                {
                    items.Enqueue(Tuple.Create(d, state));
                }
                workItemsWaiting.Set();
            }

            /// <summary>
            /// Posting the stop marker, instead of setting done directly, lets items queued before
            /// it run first.
            /// </summary>
            internal void EndMessageLoop()
            {
                Post(_ => done = true, null);
            }

            internal void BeginMessageLoop()
            {
                while (!done)
                {
                    Tuple<SendOrPostCallback, object> task = null;
                    lock (items)
                    {
                        if (items.Count > 0)
                        {
                            task = items.Dequeue();
                        }
                    }
                    if (task != null)
                    {
                        task.Item1(task.Item2);
                    }
                    else
                    {
                        // A Post made after the empty check has already set the AutoResetEvent, so
                        // this wait returns at once and no work is missed.
                        workItemsWaiting.WaitOne();
                    }
                }
            }

            /// <summary>
            /// Returning this makes every copy of the context feed the same queue.
            /// </summary>
            public override SynchronizationContext CreateCopy()
            {
                return this;
            }
        }
    }
}
