/*
 * Enumerates three display player statuses, with SUSPENDED as value zero.
 */
namespace e_grep
{
    public enum DownloadedDisplayPlayerStatus
    {
        SUSPENDED = 0,
        EXTENDED_PLAYER = 1,
        SPECIAL_PERMISSION = 2,
    }
}
