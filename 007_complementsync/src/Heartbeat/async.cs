/*
 * Declares an empty internal class named async with no members.
 */
namespace complement.sync.Heartbeat
{
    class async
    {
    }
}
