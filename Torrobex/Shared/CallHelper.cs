/*
 * Keeps a concurrent set of call listeners that screens add and remove, and sends a stop-call
 * event out to them.
 */
using Torrobex.Communication;
using Torrobex.Concurrent;

namespace Torrobex.Shared
{
    internal static class CallHelper
    {
        private static readonly ConcurrentHashSet<ICallListner> calls = new ConcurrentHashSet<ICallListner>();

        internal static void Register(ICallListner call)
        {
            calls.TryAdd(call);
        }

        internal static void Unregister(ICallListner call)
        {
            calls.TryRemove(call);
        }

        internal static void OnStopCall(PeerUsers users)
        {
            foreach (ICallListner call in calls)
            {
                // Every listener is told only if a comm for these users is registered; passing
                // true for ignoreActive lets an inactive comm count.
                if (call != null && CommHelper.IsCommVisible(users, string.Empty, true))
                {
                    call.OnStopCall();
                }
            }
        }

        internal static bool CallerOpened { get { return calls.Count > 0; } }
    }
}
