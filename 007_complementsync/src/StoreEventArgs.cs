using System;

namespace complement.sync
{
    /// <summary>
    /// Arguments supplied to the StoreChanged event of ISynchronizedStore.
    /// </summary>
    public class StoreEventArgs : EventArgs
    {
        /// <summary>
        /// The key to the list that has changed.
        /// </summary>
        public string Key { get; set; }

    }

    /// <summary>
    /// Arguments supplied to the ListChanged event of ISynchronizedList.
    /// </summary>
    public class ListChangedEventArgs : EventArgs
    {
        /// <summary>
        /// The type of change.
        /// </summary>
        public ListChangeType ChangeType { get; private set; }

        /// <summary>
        /// The change type is fixed at construction, so handlers can read it but not alter it.
        /// </summary>
        public ListChangedEventArgs(ListChangeType changeType)
        {
            ChangeType = changeType;
        }
    }
}
