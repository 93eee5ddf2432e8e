/*
 * Gives access to a synchronized store, a way to block until it is available, and a Connected
 * event.
 */
using System;

namespace complement.sync
{
    public interface IStoreProvider : IDisposable
    {
        ISynchronizedStore Store { get; }
        void WaitForStore(int millisecondsTimeout = -1);

        bool IsConnected { get; }

        event EventHandler Connected;
    }
}
