namespace complement.sync
{
    /// <summary>
    /// The type of sync message
    /// </summary>
    public enum SyncMessageType
    {
        Created = 1,
        Insert,
        Add,
        Remove,
        Update,
        RemoveAll,
        SetAll,
        /// <summary>
        /// Numbered apart from the change messages because these request or carry a whole store.
        /// </summary>
        RequestAll = 10,
        SendAll
    }
}
