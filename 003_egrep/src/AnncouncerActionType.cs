/*
 * Enumerates three Anncouncer action kinds; OTHER is the zero default.
 */
namespace e_grep
{
    public enum AnncouncerActionType
    {
        OTHER = 0,
        GOAL = 1,
        PENALTY = 2,
    }
}
