/*
 * Master side of the synchronization. It owns the authoritative store, binds a ROUTER socket, and
 * answers RequestAll with a serialized snapshot of the whole store. Each change a client sends is
 * checked against the current store, applied, and broadcast to every registered client. Edits made
 * through the master's own store reach SendChangeMessage and follow the same apply-then-broadcast
 * path. storeLock keeps each application and its broadcast together, so changes leave in the order
 * they were applied.
 */
using System;
using System.Collections.Generic;
using System.Diagnostics;
using ZeroMQ;
using complement.sync.store;
using NLog;

namespace complement.sync
{
    internal class SynchronizerMaster : SynchronizerBase, IChangeMessageTarget, ISynchronizerMaster
    {
        static Logger logger = LogManager.GetLogger("sync.net.syncmaster");

        private SynchronizedStore store;

        public override ISynchronizedStore Store
        {
            get { return store; }
        }

        object storeLock = new object();
        
        /// <summary>
        /// The store exists from construction, so Store is usable before Bind.
        /// </summary>
        internal SynchronizerMaster()
        {
            CreateStore();
        }

        public void Bind(string address)
        {
            logger.Info("Binding to address {0}",address);
            CreateSocket(address);
            StartLoop();
        }

        /// <summary>
        /// Nothing to wait for, since the store is built in the constructor.
        /// </summary>
        public override void WaitForStore(int millisecondsTimeout = -1)
        {
        }

        public override bool IsConnected
        {
            get { return true; }
        }

        void CreateStore()
        {
            store = new SynchronizedStore(false);
            store.ChangeMessageTarget = this;
            
            OnConnected();
        }

        void CreateSocket(string address)
        {
            socket = new ZSocket(ZSocketType.ROUTER);
            socket.Bind(address);
        }

        protected override SyncMessage OnMessageReceived(SyncMessage message, int msgVersion)
        {
            logger.Debug("Received Message {0}, {1}, {2} bytes", message.Type, message.Key, message.Value == null ? 0 : message.Value.Length);
            switch (message.Type)
            {
                case SyncMessageType.Created:
                case SyncMessageType.Insert:
                case SyncMessageType.Add:
                case SyncMessageType.Remove:
                case SyncMessageType.Update:
                case SyncMessageType.SetAll:
                case SyncMessageType.RemoveAll:
                    lock (storeLock)
                    {
                        // Invalid changes are logged and dropped without a reply, so the sending
                        // client never applies them either.
                        if (!CanApply(message))
                        {
                            logger.Warn("Ignoring invalid message {0} for list '{1}' at index {2}", message.Type, message.Key, message.Index);
                            return null;
                        }
                        store.SendChangeMessage(message);
                        // Broadcast to every client, including the sender, which applies its own
                        // change only when this echo arrives. Queued under storeLock like local
                        // changes, so clients receive changes in the order the master applied them.
                        SendMessageToAll(message);
                    }
                    // Counts only changes received from clients; the new value goes out in the
                    // version frame of later messages.
                    version++;
                    break;
                case SyncMessageType.RequestAll:
                    lock (storeLock)
                    {
                        // ProcessMessage sends this reply immediately, and only to the requesting
                        // client.
                        return new SyncMessage
                        {
                            Type = SyncMessageType.SendAll,
                            Value = store.ToBytes()
                        };
                    }
                default:
                    break;
            }
            return null;
        }

        /// <summary>
        /// The count is -1 when the list does not exist. Insert allows the end position, e.g. with
        /// 3 items indices 0 to 3. Remove and Update need an existing item, 0 to 2, which also
        /// rules out a missing list. Created and SetAll need no existing list, but SetAll needs a
        /// Value that decodes as a list of byte arrays, as StorageContainer will decode it.
        /// </summary>
        bool CanApply(SyncMessage message)
        {
            if (message.Key == null)
                return false;
            int count = store.GetListCount(message.Key);
            switch (message.Type)
            {
                case SyncMessageType.Created:
                    return true;
                case SyncMessageType.Insert:
                    return count >= 0 && message.Index >= 0 && message.Index <= count;
                case SyncMessageType.Add:
                case SyncMessageType.RemoveAll:
                    return count >= 0;
                case SyncMessageType.Remove:
                case SyncMessageType.Update:
                    return message.Index >= 0 && message.Index < count;
                case SyncMessageType.SetAll:
                    if (message.Value == null)
                        return false;
                    try
                    {
                        SerializationHelper.FromBytes<List<byte[]>>(message.Value);
                        return true;
                    }
                    catch (Exception)
                    {
                        return false;
                    }
                default:
                    return false;
            }
        }

        /// <summary>
        /// A local edit from the master's own store, applied and broadcast under storeLock just
        /// like a client change.
        /// </summary>
        public void SendChangeMessage(SyncMessage message)
        {
            lock (storeLock)
            {
                store.SendChangeMessage(message);

                SendMessageToAll(message);
            }
        }
    }
}
