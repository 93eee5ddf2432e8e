using System;
using System.IO;
using MsgPack;
using MsgPack.Serialization;

namespace complement.sync
{
    /// <summary>
    /// An object that encapsulates a synchronization operation for an ISynchronizedStore.
    /// </summary>
    public class SyncMessage
    {
        /// <summary>
        /// The type of operation.
        /// </summary>
        public SyncMessageType Type { get; set; }
        /// <summary>
        /// The key to the List for the operation.
        /// </summary>
        public string Key { get; set; }
        /// <summary>
        /// The value for the operation.
        /// </summary>
        public byte[] Value { get; set; }
        /// <summary>
        /// The list index for the operation.
        /// </summary>
        public int Index { get; set; }

        /// <summary>
        /// Convert this object to a serialized array.
        /// </summary>
        public byte[] ToBytes()
        {
            // Packs Type, Key, Value and Index with MsgPack. Value stays an opaque byte array,
            // already packed by the caller for the list's element type.
            using (MemoryStream stream = new MemoryStream())
            {
                var ser = MessagePackSerializer.Get<SyncMessage>();
                ser.Pack(stream, this);
                return stream.ToArray();
            }
        }

        /// <summary>
        /// Convert a serialized array to a SyncMessage object.
        /// </summary>
        public static SyncMessage FromBytes(byte[] bytes)
        {
            // Throws if the bytes are not a packed SyncMessage; ProcessMessage catches this and
            // drops the message.
            using (MemoryStream stream = new MemoryStream(bytes))
            {
                var ser = MessagePackSerializer.Get<SyncMessage>();
                return ser.Unpack(stream);
            }
        }
    }
}
