/*
 * Common messaging layer for master and client. It builds and parses the multi-frame wire format:
 * an optional peer identity, the shared secret, a serialized SyncMessage, and the version. It
 * drops messages with the wrong secret and passes decoded ones to the subclass's
 * OnMessageReceived, sending any reply back to the sender. It also tracks peers seen on a ROUTER
 * socket, drops one when an addressed send fails, and broadcasts to all of them. Events go through
 * RaiseEvent. The subclass sets the socket field before the loop starts, and Dispose stops the
 * loop before closing that socket.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.Diagnostics;
using System.Linq;
using System.Text;
using System.Threading;
using MsgPack;
using MsgPack.Serialization;
using NLog;
using NLog.Fluent;
using ZeroMQ;

namespace complement.sync
{
    internal abstract class SynchronizerBase : SocketLoopBase, IDisposable, IStoreProvider, ISynchronizerBase
    {
        static Logger logger = LogManager.GetLogger("sync.net.synchronizerbase");
        /// <summary>
        /// Sent as a frame of every message. Incoming messages whose secret differs from this value
        /// are dropped without a reply.
        /// </summary>
        protected string secret = "";
        protected ZSocket socket;
        /// <summary>
        /// Sent as the last frame of every outgoing message; on receipt the peer's value is passed
        /// to OnMessageReceived.
        /// </summary>
        protected int version = 0;
        protected object versionLock = new object();
        /// <summary>
        /// Known peers, keyed by their routing identity bytes, with the time their last accepted
        /// message arrived. The structural comparer makes two arrays with the same bytes the same
        /// key, which reference equality on byte[] would not.
        /// </summary>
        Dictionary<byte[], DateTime> clients = new Dictionary<byte[], DateTime>(StructuralEqualityComparer<byte[]>.Default);
        object clientLock = new object();

        public string Secret
        {
            get { return secret; }
            set { secret = value; }
        }

        public abstract ISynchronizedStore Store { get; }

        protected override ZSocket listenSocket
        {
            get { return socket; }
        }

        public abstract void WaitForStore(int milliSecondsWait);

        public event EventHandler Connected;

        protected void OnConnected()
        {
            RaiseEvent(Connected);
        }

        public abstract bool IsConnected { get; }

        /// <summary>
        /// With immediate set, the frames go straight to the listen socket, which fits only on the
        /// loop thread, as in ProcessMessage. Otherwise they are queued through the inproc pair and
        /// sent by the loop thread. A receiver adds its identity frame, so a ROUTER socket delivers
        /// the message to that one peer.
        /// </summary>
        protected void SendMessage(SyncMessage message, byte[] receiver = null, bool immediate = false)
        {
            Debug.Assert(listenSocket != null);
            if (receiver == null)
                logger.Debug("Send Message: {0}", message.Type);
            else
                logger.Debug("Send Message: {0} to client {1}", message.Type, SenderToString(receiver));

            lock (versionLock)
            {
                var zMessage = BuildMessage(message, receiver);
                if (immediate)
                    InternalSendMessage(zMessage);
                else
                    base.SendMessage(zMessage);
            }
        }

        /// <summary>
        /// Frame order shared by both ends: receiver identity if any, UTF-8 secret, serialized
        /// SyncMessage, then version as an Int32. ProcessMessage reads the frames back in this
        /// order, and SendMessageToAll builds the same layout, so a change here must be mirrored in
        /// both.
        /// </summary>
        protected ZMessage BuildMessage(SyncMessage message, byte[] receiver = null)
        {
            ZMessage zMessage = new ZMessage();
            if (receiver != null)
                zMessage.Add(new ZFrame(receiver));
            zMessage.Add(new ZFrame(System.Text.Encoding.UTF8.GetBytes(secret)));
            zMessage.Add(new ZFrame(message.ToBytes()));
            zMessage.Add(new ZFrame(version));
            return zMessage;
        }

        public SynchronizationContext EventSynchronizationContext { get; set; }

        /// <summary>
        /// Posts the handler to EventSynchronizationContext when one is set, so it runs
        /// asynchronously there. Otherwise it runs synchronously on the calling thread, which for
        /// received messages is the loop thread. A null args becomes EventArgs.Empty.
        /// </summary>
        protected void RaiseEvent(EventHandler handler, EventArgs args = null)
        {
            if (handler == null)
                return;
            if (args == null)
                args = EventArgs.Empty;

            var eventSyncContext = EventSynchronizationContext;
            if (eventSyncContext != null)
                eventSyncContext.Post(_ => handler(this, args), null);
            else
                handler(this, args);
        }
        protected void RaiseEvent<T>(EventHandler<T> handler, T args) where T : EventArgs
        {
            if (handler == null)
                return;

            var eventSyncContext = EventSynchronizationContext;
            if (eventSyncContext != null)
                eventSyncContext.Post(_ => handler(this, args), null);
            else
                handler(this, args);
        }

        public event EventHandler ClientConnected;
        public event EventHandler ClientDisconnected;

        /// <summary>
        /// Serializes the payload once and sends a separate 4-frame copy to each registered client.
        /// It iterates over a copy of the client table because a failed immediate send calls
        /// RemoveClient. That call re-enters clientLock on the same thread and removes an entry
        /// from the dictionary.
        /// </summary>
        protected void SendMessageToAll(SyncMessage message, bool immediate = false)
        {
            logger.Debug("Send message to all clients: {0}", message.Type);
            lock (clientLock)
            {
                // With no registered clients the message is dropped, not kept for later.
                if (!clients.Any())
                    return;
                lock (versionLock)
                {
                    var secretBytes = System.Text.Encoding.UTF8.GetBytes(secret);
                    var keyValueBytes = message.ToBytes();

                    logger.Debug("  sending {0} Bytes to all clients (Thread: {1})", keyValueBytes.Length, Thread.CurrentThread.ManagedThreadId);

                    foreach (var kvp in clients.ToList())
                    {
                        logger.Debug("  Send msg to client {0}", SenderToString(kvp.Key));
                        ZMessage zMessage = new ZMessage();
                        zMessage.Add(new ZFrame(kvp.Key));
                        zMessage.Add(new ZFrame(secretBytes));
                        zMessage.Add(new ZFrame(keyValueBytes));
                        zMessage.Add(new ZFrame(version));
                        if (immediate)
                            InternalSendMessage(zMessage);
                        else
                            base.SendMessage(zMessage);
                    }
                }
            }
        }

        public int ClientCount
        {
            get
            {
                lock (clientLock)
                    return clients.Count;
            }
        }

        /// <summary>
        /// Only messages carrying a peer identity frame have 4 frames; messages between a DEALER
        /// and the master without that prefix have 3.
        /// </summary>
        bool IsSingleClientMessage(ZMessage msg)
        {
            return msg.Count == 4; // client name, shared secret, content, version
        }

        byte[] GetSender(ZMessage msg)
        {
            if (msg.Count != 4)
                return null;
            var sender = msg[0];
            return sender.Read();
        }

        /// <summary>
        /// Hex bytes separated by spaces, e.g. {0x00, 0x6B} gives "00 6b".
        /// </summary>
        string SenderToString(byte[] sender)
        {
            return String.Join(" ", sender.Select(b => b.ToString("x2")));
        }

        /// <summary>
        /// Runs on the loop thread. Addressed messages are sent with DontWait, so a peer that
        /// cannot take the message does not block the loop; the failed peer is removed from the
        /// client table. Unaddressed messages use a blocking send.
        /// </summary>
        protected override void InternalSendMessage(ZMessage zMessage)
        {
            if (IsSingleClientMessage(zMessage))
            {
                ZError error;
                if (!listenSocket.SendMessage(zMessage, ZSocketFlags.DontWait, out error))
                {
                    RemoveClient(zMessage[0]);
                }
            }
            else
            {
                listenSocket.SendMessage(zMessage);
            }
        }

        /// <summary>
        /// Accepts 3 frames, or 4 when a ROUTER has prefixed the sender identity. The offset skips
        /// that identity: with 4 frames the secret is frame 1, the payload frame 2 and the version
        /// frame 3. A wrong secret drops the message before the sender is registered, while an
        /// undecodable payload is dropped after registration. A non-null reply is sent immediately,
        /// addressed to the sender or unaddressed when there is none.
        /// </summary>
        protected override void ProcessMessage(ZMessage zMessage)
        {
            if (zMessage.Count < 3 || zMessage.Count > 4)
            {
                logger.Warn("Invalid message size {0}", zMessage.Count);
                return;
            }   
            byte[] sender = GetSender(zMessage);
            int offset = zMessage.Count == 4 ? 1 : 0;

            var msgsecret = System.Text.Encoding.UTF8.GetString(zMessage[offset].Read());
            if (msgsecret != secret)
                return;
            var msgversion = zMessage[offset + 2].ReadInt32();
            byte[] bytes = zMessage[offset + 1].Read();

            if (sender != null)
                logger.Debug("Received message from {0}, {1} bytes (Thread {2})", SenderToString(sender), bytes.Length, Thread.CurrentThread.ManagedThreadId);
            else
                logger.Debug("Received message {0} bytes, (Thread {1})", bytes.Length, Thread.CurrentThread.ManagedThreadId);

            if (sender != null)
                RegisterClient(sender);

            SyncMessage message;
            try
            {
                message = SyncMessage.FromBytes(bytes);
            }
            catch (Exception)
            {
                return;
            }

            var resp = OnMessageReceived(message, msgversion);
            if (resp != null)
            {
                SendMessage(resp, sender, true);
            }
        }

        void RegisterClient(byte[] sender)
        {
            lock (clientLock)
            {
                logger.Debug("Registering client {0}", SenderToString(sender));
                // Refreshes the last-seen time. ClientConnected is raised for every accepted
                // message from a peer, not only for its first one.
                clients[sender] = DateTime.Now;
                RaiseEvent(ClientConnected);
            }
        }

        void RemoveClient(ZFrame sender)
        {
            lock (clientLock)
            {
                var sa = sender.Read();

                logger.Debug("Remove client {0}", SenderToString(sa));
                clients.Remove(sa);
                RaiseEvent(ClientDisconnected);
            }
        }

        protected abstract SyncMessage OnMessageReceived(SyncMessage message, int msgVersion);

        public void Dispose()
        {
            Dispose(true);
            GC.SuppressFinalize(this);
        }

        ~SynchronizerBase()
        {
            Dispose(false);
        }
        /// <summary>
        /// The loop is stopped before the socket is closed, so the loop thread is no longer polling
        /// it. When called from the finalizer (disposing false), nothing is released.
        /// </summary>
        protected virtual void Dispose(bool disposing)
        {
            if (disposing)
            {
                EndLoop();
                if (listenSocket != null)
                {
                    listenSocket.Close();
                    listenSocket.Dispose();
                    socket = null;
                }
            }
        }
    }

    /// <summary>
    /// Adapts StructuralComparisons.StructuralEqualityComparer to the generic interface, so arrays
    /// compare and hash by their elements; e.g. two separate byte arrays {1,2} are equal.
    /// </summary>
    internal class StructuralEqualityComparer<T> : IEqualityComparer<T>
        where T : System.Collections.IStructuralComparable
    {
        private static StructuralEqualityComparer<T> defaultComparer;

        public bool Equals(T x, T y) {
            return StructuralComparisons.StructuralEqualityComparer.Equals(x, y);
        }
    
        public int GetHashCode(T obj) {
            return StructuralComparisons.StructuralEqualityComparer.GetHashCode(obj);
        }
    
        /// <summary>
        /// Lazily creates a single instance and caches it for later calls.
        /// </summary>
        public static StructuralEqualityComparer<T> Default {
            get {
                StructuralEqualityComparer<T> comparer = defaultComparer;
                if (comparer == null) {
                    comparer = new StructuralEqualityComparer<T>();
                    defaultComparer = comparer;
                }
                return comparer;
            }
        }
    }
}
