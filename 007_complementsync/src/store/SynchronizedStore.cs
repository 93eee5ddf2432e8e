/*
 * Thread-safe store of named lists that also routes changes. Local edits from Create and from list
 * handles go through ApplyChange, which applies them directly, forwards them to
 * ChangeMessageTarget, or both. Changes coming back from that target enter through
 * SendChangeMessage. Each applied change raises Changed for every affected key after the data lock
 * is released. dataLock guards the container and eventLock guards the per-key handler table.
 */
using System;
using System.Collections.Generic;
using MsgPack;

namespace complement.sync.store
{
    using complement.sync;

    internal class SynchronizedStore : ISynchronizedStore, IChangeMessageTarget
    {
        StorageContainer data;
        Dictionary<string, EventHandler<StoreEventArgs>> handlers = new Dictionary<string,EventHandler<StoreEventArgs>>();
        
        object dataLock = new object();
        object eventLock = new object();
        /// <summary>
        /// When true, local edits apply immediately even with a target set. When false and a target
        /// is set, they only take effect once the target sends them back through SendChangeMessage.
        /// </summary>
        bool selfSynchronized;

        internal SynchronizedStore(bool selfSynchronized = true, byte[] initialData = null)
        {
            this.selfSynchronized = selfSynchronized;
            if (initialData != null)
                data = new StorageContainer(initialData);
            else
                data = new StorageContainer();
        }

        public IChangeMessageTarget ChangeMessageTarget { get; set; }

        public void Create(string key)
        {
            var cm = new SyncMessage
            {
                Type = SyncMessageType.Created,
                Key = key
            };
            ApplyChange(cm);
        }

        /// <summary>
        /// Returns null for an unknown key. On a store that is not self-synchronized and has a
        /// target, a list just made with Create is not there until the echo arrives.
        /// </summary>
        public ISynchronizedList<T> GetList<T>(string key)
        {
            lock (dataLock)
            {
                if (data.ContainsKey(key))
                    return new StoredSynchronizedList<T>(key, this);
                return null;
            }
        }

        public void AddChangeHandler(string key, EventHandler<StoreEventArgs> handler)
        {
            lock (eventLock)
            {
                EventHandler<StoreEventArgs> eh;
                if (!handlers.TryGetValue(key, out eh))
                {
                    handlers.Add(key, handler);
                }
                else
                {
                    eh += handler;
                    handlers[key] = eh;
                }
            }
        }

        public void RemoveChangeHandler(string key, EventHandler<StoreEventArgs> handler)
        {
            lock (eventLock)
            {
                EventHandler<StoreEventArgs> eh;
                if (handlers.TryGetValue(key, out eh))
                {
                    // Removing the last handler leaves a null entry, which RaiseChanged skips.
                    eh -= handler;
                    handlers[key] = eh;
                }
            }
        }

        protected void RaiseChanged(string key)
        {
            // The delegate is read under eventLock but invoked outside it, so other threads can
            // subscribe or unsubscribe while handlers run.
            EventHandler<StoreEventArgs> eh=null;
            lock (eventLock)
            {
                handlers.TryGetValue(key, out eh);
            }

            if (eh != null)
                eh(this, new StoreEventArgs { Key = key });
        }

        internal byte[] GetListItem(string key, int index)
        {
            lock (dataLock)
            {
                return data.GetListItem(key, index);
            }
        }

        internal int GetListCount(string key)
        {
            lock (dataLock)
            {
                return data.GetCount(key);
            }
        }

        internal List<byte[]> GetListCopy(string key)
        {
            lock (dataLock)
            {
                return data.GetListCopy(key);
            }
        }

        internal byte[] ToBytes()
        {
            lock (dataLock)
            {
                return data.ToBytes();
            }
        }

        internal void ApplyListChange(SyncMessage cm)
        {
            ApplyChange(cm);
        }

        void ApplyChange(SyncMessage cm)
        {
            // The target is read once, so a concurrent reassignment cannot split the decision
            // between applying and forwarding.
            var target = ChangeMessageTarget;
            if (target == null)
                ProcessChange(cm);
            else
            {
                if (selfSynchronized)
                    ProcessChange(cm);
                target.SendChangeMessage(cm);
            }
        }

        public void SendChangeMessage(SyncMessage message)
        {
            ProcessChange(message);
        }

        void ProcessChange(SyncMessage message)
        {
            HashSet<string> events;

            lock (dataLock)
            {
                // For a snapshot, keys from both before and after the replacement are raised. For
                // example, {a,b} replaced by {b,c} raises a, b and c once each.
                if (message.Type == SyncMessageType.SendAll)
                    events = new HashSet<string>(data.Keys);
                else
                {
                    events = new HashSet<string>();
                    events.Add(message.Key);
                }
                data.ProcessChange(message);
                if (message.Type == SyncMessageType.SendAll)
                    events.UnionWith(data.Keys);
            }
            // Handlers run with dataLock released, so other threads can read or change the store
            // while they run.
            foreach (var evt in events)
                RaiseChanged(evt);
        }

    }
}
