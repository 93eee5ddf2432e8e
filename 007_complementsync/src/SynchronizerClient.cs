/*
 * Client side of the synchronization. It connects a DEALER socket to a master, requests the full
 * store, and applies the snapshot and every later change the master broadcasts. Its store does not
 * apply local edits itself: it forwards them to the master through SendChangeMessage and applies
 * them only when the master echoes them back. WaitForStore blocks until the first snapshot has
 * been applied.
 */
using System;
using NLog;
using ZeroMQ;

namespace complement.sync
{
    using complement.sync.store;
    using System.Threading;

    internal class SynchronizerClient : SynchronizerBase, IChangeMessageTarget, ISynchronizerClient
    {
        static Logger logger = LogManager.GetLogger("sync.net.syncclient");

        SynchronizedStore store;
        ManualResetEvent storeBuilt = new ManualResetEvent(false);

        /// <summary>
        /// The order matters: the socket must exist before StartLoop hands it to the loop thread,
        /// and the RequestAll is queued only after the loop has started.
        /// </summary>
        public void Connect(string address)
        {
            logger.Info("Connecting to {0}", address);
            ConnectSocket(address);
            StartLoop();
            RequestInitialStore();
        }

        public override ISynchronizedStore Store
        {
            get { return store; }
        }

        /// <summary>
        /// A timeout of -1 waits without limit. A timeout is only logged, not thrown, so callers
        /// must check Store, which stays null until a snapshot arrives.
        /// </summary>
        public override void WaitForStore(int millisecondsTimeout = -1)
        {
            logger.Debug("Waiting for Store");
            if (!storeBuilt.WaitOne(millisecondsTimeout))
            {
                logger.Debug("Timeout while waiting for Store");
            } 
            else
            {
                logger.Debug("Store received");
            }
        }

        /// <summary>
        /// Becomes true as soon as the first SendAll creates the store, just before that snapshot
        /// is applied.
        /// </summary>
        public override bool IsConnected
        {
            get { return store != null; }
        }

        void RequestInitialStore()
        {
            var msg = new SyncMessage { Type = SyncMessageType.RequestAll };
            SendMessage(msg);
        }
        
        protected override SyncMessage OnMessageReceived(SyncMessage message, int msgVersion)
        {
            logger.Debug("Received Message {0}", message.Type);
            if (message.Type == SyncMessageType.SendAll)
            {
                EnsureStore();
            }
            switch (message.Type)
            {
                case SyncMessageType.SendAll:
                case SyncMessageType.Created:
                case SyncMessageType.Insert:
                case SyncMessageType.Add:
                case SyncMessageType.Remove:
                case SyncMessageType.Update:
                case SyncMessageType.SetAll:
                case SyncMessageType.RemoveAll:
                    // Changes that arrive before the first snapshot are dropped because no store
                    // exists yet.
                    if (store != null)
                        store.SendChangeMessage(message);
                    // WaitForStore returns once the first snapshot is applied, not merely created.
                    if (message.Type == SyncMessageType.SendAll && !storeBuilt.WaitOne(0))
                    {
                        OnConnected();
                        storeBuilt.Set();
                    }
                    break;
                default:
                    break;
            }
            // The client never sends a reply to the master.
            return null;
        }

        void EnsureStore()
        {
            if (store == null)
            {
                // Not self-synchronized, with this client as target, so local edits travel to the
                // master first.
                store = new SynchronizedStore(false);
                store.ChangeMessageTarget = this;
            }
        }

        void ConnectSocket(string address)
        {
            socket = new ZSocket(ZSocketType.DEALER);
            socket.Connect(address);
        }

        public void SendChangeMessage(SyncMessage message)
        {
            SendMessage(message);
        }
    }
}
