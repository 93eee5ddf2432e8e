/*
 * Receiver for SyncMessage change notifications inside the assembly.
 */
namespace complement.sync
{
    internal interface IChangeMessageTarget
    {
        void SendChangeMessage(SyncMessage message);
    }
}
