/*
 * Serializes asynchronous send operations: each enqueued function starts only after the previously
 * queued task has completed successfully. The lock keeps the chain of tasks consistent when
 * several threads enqueue at once.
 */
using System;
using System.Threading.Tasks;


namespace Torrobex.Communication
{
    internal sealed class SendQueue
    {
        internal const int BUFFERSIZE = 8192;

        private readonly object lockObj = new object();
        private Task lastQueuedTask = Task.FromResult<int>(0);

        internal Task Enqueue(Func<Task> TaskFunc)
        {
            lock (lockObj)
            {
                // Because of OnlyOnRanToCompletion, a faulted or cancelled predecessor leaves this
                // task cancelled, and later tasks chain on it.
                Task task = lastQueuedTask.ContinueWith(
                    _ => TaskFunc(),
                    TaskContinuationOptions.OnlyOnRanToCompletion).Unwrap();

                lastQueuedTask = task;

                return task;
            }
        }
    }
}
