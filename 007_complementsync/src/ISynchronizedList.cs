/*
 * List-style operations on a typed list held by a synchronized store, with a Changed event that
 * carries StoreEventArgs.
 */
using System;
using System.Collections.Generic;

namespace complement.sync
{
    public interface ISynchronizedList<T>
    {
        IList<T> AsList();
        void SetAll(IEnumerable<T> items);
        void Add(T item);
        void Clear();
        T this[int index] { get; set; }
        int Count { get; }
        void Remove(int index);
        void Insert(int index, T item);

        event EventHandler<StoreEventArgs> Changed;
    }
}
