using System;
using complement.sync.store;

namespace complement.sync
{
    /// <summary>
    /// A minimal store provider for providing a non-synchronized ISynchronizedStore. Use this
    /// class for passing a local ISynchronizedStore to non-network targets that require an IStoreProvider.
    /// </summary>
    public class SimpleStoreProvider : IStoreProvider, IDisposable
    {
        /// <summary>
        /// No change message target is ever set, so every change is applied directly to the local
        /// data and raises Changed at once.
        /// </summary>
        ISynchronizedStore store = new SynchronizedStore(true);

        /// <summary>
        /// The synchronized store. Always returns an unsynchronized store.
        /// </summary>
        public ISynchronizedStore Store
        {
            get { return store; }
        }

        /// <summary>
        /// Do nothing, return immediately.
        /// </summary>
        /// <param name="millisecondsTimeout">Ignored.</param>
        public void WaitForStore(int millisecondsTimeout = -1)
        {
        }

        /// <summary>
        /// Do nothing.
        /// </summary>
        public void Dispose()
        {
        }

        /// <summary>
        /// Always returns true.
        /// </summary>
        public bool IsConnected
        {
            // Reports true because there is no network connection to wait for; WaitForStore
            // likewise returns immediately.
            get { return true; }
        }

        /// <summary>
        /// Connection state change event. This provider never raises the event.
        /// </summary>
        public event EventHandler Connected;
    }
}
