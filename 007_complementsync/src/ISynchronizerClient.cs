using System;

namespace complement.sync
{
    /// <summary>
    /// Interface for synchronizer clients
    /// </summary>
    public interface ISynchronizerClient : IStoreProvider, IDisposable, ISynchronizerBase
    {
        /// <summary>
        /// Connects to the server
        /// </summary>
        /// <param name="address">The address, e.g. 'tcp://127.0.0.1:12019'</param>
        void Connect(string address);
    }
}
