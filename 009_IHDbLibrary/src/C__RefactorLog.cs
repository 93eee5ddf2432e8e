/*
 * Holds one Guid OperationKey per row, with no other columns or relationships.
 */
namespace IHDbLibrary
{
    using System;

    [Serializable]
    public class C__RefactorLog
    {
        public System.Guid OperationKey { get; set; }
    }
}
