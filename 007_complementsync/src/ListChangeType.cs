namespace complement.sync
{
    /// <summary>
    /// The type of change for lists
    /// </summary>
    public enum ListChangeType
    {
        /// <summary>
        /// Values start at zero because no explicit numbers are given.
        /// </summary>
        ItemAdded,
        ItemRemoved,
        ItemChanged,
        ListRemoved,
        ListAdded,
    }
}
