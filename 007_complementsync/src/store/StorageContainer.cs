/*
 * Holds the store's contents as a dictionary from list key to a list of serialized items, and
 * applies SyncMessages to it. It does no locking of its own; SynchronizedStore wraps each call in
 * its data lock.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.Diagnostics;
using NLog;
using exceptions = System.Exception;

namespace complement.sync.store
{
    /// <summary>
    /// Stores the actual collections of the store
    /// </summary>
    internal class StorageContainer
    {
        static Logger logger = LogManager.GetLogger("sync.net.storagecontainer");

        protected Dictionary<string, List<byte[]>> data;

        /// <summary>
        /// A supplied dictionary is used as given, not copied.
        /// </summary>
        public StorageContainer(Dictionary<string, List<byte[]>> data = null)
        {
            if (data == null)
                this.data = new Dictionary<string, List<byte[]>>();
            else
                this.data = data;
        }

        public StorageContainer(byte[] serializedData)
        {
            data = SerializationHelper.FromBytes<Dictionary<string, List<byte[]>>>(serializedData);
        }

        public bool ContainsKey(string key)
        {
            return data.ContainsKey(key);
        }

        public ICollection<string> Keys
        {
            get
            {
                return data.Keys;
            }
        }

        /// <summary>
        /// Returns -1 for a missing key, so callers can tell it apart from an empty list (0).
        /// CanApply relies on this.
        /// </summary>
        public int GetCount(string key)
        {
            List<byte[]> list;
            if (data.TryGetValue(key, out list))
                return list.Count;
            else
                return -1;
        }

        /// <summary>
        /// Returns a new list, but the byte arrays inside are shared with the container.
        /// </summary>
        public List<byte[]> GetListCopy(string key)
        {
            return new List<byte[]>(data[key]);
        }

        /// <summary>
        /// Throws for a missing key or an index out of range.
        /// </summary>
        public byte[] GetListItem(string key, int index)
        {
            return data[key][index];
        }

        public byte[] ToBytes()
        {
            return SerializationHelper.ToBytes(data);
        }

        public void ProcessChange(SyncMessage message)
        {
            logger.Debug("Processing Mesage Type: {0}", message.Type);

            switch (message.Type)
            {
                case SyncMessageType.SendAll:
                    // Replaces every list at once; lists missing from the snapshot disappear.
                    data = SerializationHelper.FromBytes<Dictionary<string, List<byte[]>>>(message.Value);
                    break;
                case SyncMessageType.Created:
                    // Also replaces an existing list of the same key with an empty one.
                    data[message.Key] = new List<byte[]>();
                    break;

                case SyncMessageType.Insert:
                    logger.Debug("Inserting element for list '{0}' at index {1}",message.Key,message.Index);
                    // Insert, Add, Remove, Update and RemoveAll need the list to exist; a missing
                    // key throws KeyNotFoundException.
                    var list = data[message.Key];
                    list.Insert(message.Index, message.Value);
                    break;

                case SyncMessageType.Add:
                    logger.Debug("Adding element for list '{0}'",message.Key);
                    var alist = data[message.Key];
                    alist.Add(message.Value);
                    break;

                case SyncMessageType.Remove:
                    var rlist = data[message.Key];
                    rlist.RemoveAt(message.Index);
                    break;

                case SyncMessageType.Update:
                    var ulist = data[message.Key];
                    ulist[message.Index] = message.Value;
                    break;

                case SyncMessageType.SetAll:
                    // Value is a packed list of already packed items. This creates the list if it
                    // did not exist.
                    var slist = SerializationHelper.FromBytes<List<byte[]>>(message.Value);
                    data[message.Key] = slist;
                    break;

                case SyncMessageType.RemoveAll:
                    logger.Debug("Removing all elements for list '{0}'", message.Key);
                    var sslist = data[message.Key];
                    sslist.Clear();
                    break;

                default:
                    // Types that are not changes, such as RequestAll, end up here.
                    throw new Exception("Invalid message type in ProcessChange");
            }
        }
    }

}
