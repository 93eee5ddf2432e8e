/*
 * MessagePack helpers built around a MemoryStream. ToBytes and FromBytes convert a single value.
 * PackList and UnpackList work element by element, turning a sequence into a list of separately
 * serialized byte arrays and back. That per-element form is how the store keeps each list item.
 */
using System.Collections.Generic;
using System.IO;
using MsgPack;
using MsgPack.Serialization;

namespace complement.sync.store
{
    /// <summary>
    /// Serializes and deserializes objects
    /// </summary>
    internal static class SerializationHelper
    {
        public static byte[] ToBytes<T>(T value)
        {
            using (MemoryStream stream = new MemoryStream())
            {
                var ser = MessagePackSerializer.Get<T>();
                ser.Pack(stream, value);
                return stream.ToArray();
            }
        }

        public static T FromBytes<T>(byte[] bytes)
        {
            using (MemoryStream stream = new MemoryStream(bytes))
            {
                var ser = MessagePackSerializer.Get<T>();
                return ser.Unpack(stream);
            }
        }

        /// <summary>
        /// An empty sequence gives an empty list. The serializer is fetched once and reused for
        /// every element.
        /// </summary>
        public static List<byte[]> PackList<T>(IEnumerable<T> list)
        {
            List<byte[]> ret = new List<byte[]>();
            var serializer = MessagePackSerializer.Get<T>();
            foreach (var elem in list)
            {
                using (MemoryStream stream = new MemoryStream())
                {
                    serializer.Pack(stream, elem);
                    ret.Add(stream.ToArray());
                }
            }
            return ret;
        }

        /// <summary>
        /// Reverses PackList and keeps the element order.
        /// </summary>
        public static List<T> UnpackList<T>(IEnumerable<byte[]> list)
        {
            List<T> ret = new List<T>();
            var serializer = MessagePackSerializer.Get<T>();
            foreach (var elem in list)
            {
                using (MemoryStream stream = new MemoryStream(elem))
                {
                    ret.Add(serializer.Unpack(stream));
                }
            }
            return ret;
        }


    }
}
