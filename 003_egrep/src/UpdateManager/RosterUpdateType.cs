/*
 * Enumerates roster update kinds; Deleted takes implicit value 1 between explicit 0 and 2.
 */
namespace e_grep.UpdateManager
{
    public enum RosterUpdateType
    {
        Added = 0,
        Deleted,
        Changed = 2,
    }
}
