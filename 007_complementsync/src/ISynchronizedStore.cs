/*
 * Store of named lists: keys are created, fetched as typed synchronized lists, and given per-key
 * change handlers.
 */
using System;

namespace complement.sync
{
    public interface ISynchronizedStore
    {
        void Create(string key);
        ISynchronizedList<T> GetList<T>(string key);
        void AddChangeHandler(string key, EventHandler<StoreEventArgs> handler);
        void RemoveChangeHandler(string key, EventHandler<StoreEventArgs> handler);
    }
}
