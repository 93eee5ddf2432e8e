/*
 * A typed view of one key in a SynchronizedStore. Reads deserialize items straight from the store,
 * and each write becomes a SyncMessage handed to the store, which applies it at once, forwards it,
 * or both, depending on how the store is set up. On a client store a write shows up only after the
 * master echoes it, so Count and the indexer may not reflect an Add until then.
 */
using System;
using System.Collections.Generic;

namespace complement.sync.store
{
    /// <summary>
    /// Provides a ISynchronizedList with data of a SynchronizedStore
    /// </summary>
    /// <typeparam name="T"></typeparam>
    internal class StoredSynchronizedList<T> : ISynchronizedList<T>
    {
        string key;
        SynchronizedStore store;

        internal StoredSynchronizedList(string key, SynchronizedStore store)
        {
            this.key = key;
            this.store = store;
        }

        public T this[int index]
        {
            get
            {
                // Returns a fresh deserialized copy each time. Changing a returned object does not
                // change the store; it must be assigned back.
                return SerializationHelper.FromBytes<T>(store.GetListItem(key, index));
            }
            set
            {
                var cm = new SyncMessage
                {
                    Key = key,
                    Type = SyncMessageType.Update,
                    Index = index,
                    Value = SerializationHelper.ToBytes(value)
                };
                ApplyChange(cm);
            }
        }

        public int Count 
        { 
            get
            {
                // Returns -1 if the list does not exist.
                return store.GetListCount(key);
            }
        }

        public void Add(T item)
        {
            SyncMessage cm = new SyncMessage
            {
                Key = key,
                Type = SyncMessageType.Add,
                Value = SerializationHelper.ToBytes(item)
            };
            ApplyChange(cm);
        }

        public void Insert(int index, T item)
        {
            SyncMessage cm = new SyncMessage
            {
                Key = key,
                Type = SyncMessageType.Insert,
                Index = index,
                Value = SerializationHelper.ToBytes(item)
            };
            ApplyChange(cm);
        }

        public void Remove(int index)
        {
            // Only negative indices are rejected here; other bounds are left to the code that
            // applies the change.
            if (index < 0)
                throw new IndexOutOfRangeException("Index cannot be less than zero");
                
            var cm = new SyncMessage
            {
                Key = key,
                Type = SyncMessageType.Remove,
                Index = index
            };
            ApplyChange(cm);
        }

        public void Clear()
        {
            var cm = new SyncMessage
            {
                Key = key,
                Type = SyncMessageType.RemoveAll
            };
            ApplyChange(cm);
        }

        public void SetAll(IEnumerable<T> values)
        {
            // Uses two levels of packing: each item first, then the list of byte arrays, which is
            // the form StorageContainer unpacks for SetAll.
            var bytes = SerializationHelper.ToBytes(SerializationHelper.PackList(values));
            var cm = new SyncMessage
            {
                Key = key,
                Type = SyncMessageType.SetAll,
                Value = bytes
            };
            ApplyChange(cm);
        }

        public IList<T> AsList()
        {
            // A snapshot that later changes do not affect.
            return SerializationHelper.UnpackList<T>(store.GetListCopy(key));
        }

        void ApplyChange(SyncMessage message)
        {
            store.ApplyListChange(message);
        }

        /// <summary>
        /// Handlers are kept per key in the store, so every list handle for the same key shares
        /// them.
        /// </summary>
        public event EventHandler<StoreEventArgs> Changed
        {
            add
            {
                store.AddChangeHandler(key, value);
            }

            remove
            {
                store.RemoveChangeHandler(key, value);
            }
        }
    }
}
