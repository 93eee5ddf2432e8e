using complement.sync.store;

namespace complement.sync
{
    /// <summary>
    /// A factory to create Synchronization master or client objects
    /// </summary>
    public static class SynchronizerFactory
    {
        /// <summary>
        /// Create a synchronization master.
        /// </summary>
        public static ISynchronizerMaster CreateMaster()
        {
            // The master creates its store at once, but clients can reach it only after Bind.
            return new SynchronizerMaster();
        }

        /// <summary>
        /// Create a synchronization client.
        /// </summary>
        public static ISynchronizerClient CreateClient()
        {
            // The client has no store until Connect is called and the master answers with SendAll.
            return new SynchronizerClient();
        }
    }
}
