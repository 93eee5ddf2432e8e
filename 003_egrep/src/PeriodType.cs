/*
 * Enumerates three period kinds, with REGULAR as value zero.
 */
namespace e_grep
{
    public enum PeriodType
    {
        REGULAR = 0,
        OVERTIME = 1,
        SHOOTOUT = 2,
    }
}
