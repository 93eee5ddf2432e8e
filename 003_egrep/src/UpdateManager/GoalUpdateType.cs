/*
 * Enumerates goal update kinds; implicit values run 0, 1, 2.
 */
namespace e_grep.UpdateManager
{
    public enum GoalUpdateType
    {
        Added,
        Deleted,
        Changed
    }
}
