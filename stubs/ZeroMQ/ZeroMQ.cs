// Stand-in for the clrzmq4 library (namespace ZeroMQ), which no package registry serves for this build.
// Only the members that 007 complementsync and 011 SyveRa call are here; each hands its work on to NetMQ 4.0.4.5,
// a managed ZeroMQ (ZMTP 3) implementation, so peers on the wire still speak ZeroMQ.
using System;
using System.Collections.Generic;
using System.Linq;
using System.Threading;
using NetMQ;
using NetMQ.Sockets;

namespace ZeroMQ
{
    public enum ZSocketType
    {
        PAIR,
        SUB,
        DEALER,
        ROUTER
    }

    [Flags]
    public enum ZSocketFlags
    {
        None = 0,
        DontWait = 1
    }

    /// <summary>Out-parameter of the send and poll calls; set when a call fails or times out.</summary>
    public class ZError
    {
    }

    /// <summary>Token that marks a socket as polled for input.</summary>
    public class ZPollItem
    {
        public static ZPollItem CreateReceiver()
        {
            return new ZPollItem();
        }
    }

    /// <summary>One frame read like a stream: Read and ReadInt32 move a cursor, so a frame's bytes are given once.</summary>
    public class ZFrame
    {
        readonly byte[] data;
        int position;

        public ZFrame(byte[] buffer)
        {
            data = (byte[])buffer.Clone();
        }

        /// <summary>Four bytes in the machine's byte order (little-endian here), as clrzmq4 writes an Int32.</summary>
        public ZFrame(int value)
        {
            data = BitConverter.GetBytes(value);
        }

        internal byte[] Data
        {
            get { return data; }
        }

        public byte[] Read()
        {
            var rest = new byte[data.Length - position];
            Array.Copy(data, position, rest, 0, rest.Length);
            position = data.Length;
            return rest;
        }

        /// <summary>0 when fewer than four bytes are left.</summary>
        public int ReadInt32()
        {
            if (data.Length - position < 4)
                return 0;
            int value = BitConverter.ToInt32(data, position);
            position += 4;
            return value;
        }
    }

    /// <summary>A multipart message: the frames in order.</summary>
    public class ZMessage : List<ZFrame>
    {
        internal NetMQMessage ToNetMQ()
        {
            var msg = new NetMQMessage();
            foreach (var frame in this)
                msg.Append(frame.Data);
            return msg;
        }

        internal static ZMessage FromNetMQ(NetMQMessage msg)
        {
            var zmsg = new ZMessage();
            foreach (var frame in msg)
                zmsg.Add(new ZFrame(frame.ToByteArray()));
            return zmsg;
        }
    }

    public class ZSocket : IDisposable
    {
        /// <summary>How long an inproc Connect waits for the peer's Bind (libzmq allows connect first, NetMQ throws).</summary>
        static readonly TimeSpan InprocBindWait = TimeSpan.FromSeconds(10);

        readonly NetMQSocket socket;
        bool subscribedAll;

        public ZSocket(ZSocketType socketType)
        {
            switch (socketType)
            {
                case ZSocketType.PAIR: socket = new PairSocket(); break;
                case ZSocketType.SUB: socket = new SubscriberSocket(); break;
                case ZSocketType.DEALER: socket = new DealerSocket(); break;
                case ZSocketType.ROUTER: socket = new RouterSocket(); break;
                default: throw new NotSupportedException(socketType.ToString());
            }
        }

        internal NetMQSocket Socket
        {
            get { return socket; }
        }

        public void Bind(string endpoint)
        {
            socket.Bind(endpoint);
        }

        public void Connect(string endpoint)
        {
            var deadline = DateTime.UtcNow + InprocBindWait;
            while (true)
            {
                try
                {
                    socket.Connect(endpoint);
                    return;
                }
                catch (EndpointNotFoundException) when (DateTime.UtcNow < deadline)
                {
                    Thread.Sleep(5);
                }
            }
        }

        /// <summary>Subscribes to every topic once; later calls change nothing.</summary>
        public void SubscribeAll()
        {
            if (subscribedAll)
                return;
            ((SubscriberSocket)socket).SubscribeToAnyTopic();
            subscribedAll = true;
        }

        /// <summary>Blocking send; throws on failure.</summary>
        public void SendMessage(ZMessage message)
        {
            socket.SendMultipartMessage(message.ToNetMQ());
        }

        /// <summary>With DontWait, false when the message cannot be queued at once.</summary>
        public bool SendMessage(ZMessage message, ZSocketFlags flags, out ZError error)
        {
            error = null;
            if ((flags & ZSocketFlags.DontWait) == 0)
            {
                SendMessage(message);
                return true;
            }
            if (socket.TrySendMultipartMessage(message.ToNetMQ()))
                return true;
            error = new ZError();
            return false;
        }

        public void Close()
        {
            socket.Close();
        }

        public void Dispose()
        {
            socket.Dispose();
        }
    }

    public static class ZPollItems
    {
        static TimeSpan Wait(TimeSpan? timeout)
        {
            return timeout ?? TimeSpan.FromMilliseconds(-1);
        }

        /// <summary>Waits for one whole message on the socket; false on timeout.</summary>
        public static bool PollIn(this ZSocket socket, ZPollItem item, out ZMessage message, out ZError error, TimeSpan? timeout = null)
        {
            message = null;
            error = null;
            var msg = new NetMQMessage();
            if (!socket.Socket.TryReceiveMultipartMessage(Wait(timeout), ref msg))
            {
                error = new ZError();
                return false;
            }
            message = ZMessage.FromNetMQ(msg);
            return true;
        }

        /// <summary>
        /// Waits until any socket has input, then takes one whole message from each socket that has one;
        /// messages[i] belongs to the i-th socket and stays null where none arrived. False on timeout.
        /// </summary>
        public static bool PollIn(this IEnumerable<ZSocket> sockets, IEnumerable<ZPollItem> items, out ZMessage[] messages, out ZError error, TimeSpan? timeout = null)
        {
            var socketArray = sockets.ToArray();
            var selectItems = socketArray.Select(s => new NetMQSelector.Item(s.Socket, PollEvents.PollIn)).ToArray();
            messages = new ZMessage[socketArray.Length];
            error = null;

            bool any = false;
            if (new NetMQSelector().Select(selectItems, selectItems.Length, (long)Wait(timeout).TotalMilliseconds))
            {
                for (int i = 0; i < socketArray.Length; i++)
                {
                    var msg = new NetMQMessage();
                    if ((selectItems[i].ResultEvent & PollEvents.PollIn) != 0
                        && socketArray[i].Socket.TryReceiveMultipartMessage(TimeSpan.Zero, ref msg))
                    {
                        messages[i] = ZMessage.FromNetMQ(msg);
                        any = true;
                    }
                }
            }
            if (!any)
                error = new ZError();
            return any;
        }
    }
}
