using System;

namespace complement.sync
{
    /// <summary>
    /// Interface for synchronizer masters (=servers)
    /// </summary>
    public interface ISynchronizerMaster : IStoreProvider, IDisposable, ISynchronizerBase
    {
        /// <summary>
        /// Binds to the given address. Waits for incoming connections.
        /// </summary>
        /// <param name="address">The address, e.g. 'tcp://0.0.0.0:12019'</param>
        void Bind(string address);
    }
}
