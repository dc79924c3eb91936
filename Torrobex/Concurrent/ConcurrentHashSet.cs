using System.Collections;
using System.Collections.Concurrent;
using System.Collections.Generic;

namespace Torrobex.Concurrent
{
    /// <summary>
    /// A set safe for use from several threads, kept as the keys of a ConcurrentDictionary; `[]`
    /// makes an empty one.
    /// Enumeration sees a moment's contents and never throws on a concurrent change.
    /// </summary>
    internal class ConcurrentHashSet<T> : IEnumerable<T>
    {
        private readonly ConcurrentDictionary<T, byte> items = new();

        internal int Count => items.Count;

        internal bool Contains(T item) => items.ContainsKey(item);

        /// <summary>
        /// False when the item was already there.
        /// </summary>
        internal bool TryAdd(T item) => items.TryAdd(item, 0);

        internal bool TryRemove(T item) => items.TryRemove(item, out _);

        internal void Clear() => items.Clear();

        public IEnumerator<T> GetEnumerator() => items.Keys.GetEnumerator();

        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }
}
