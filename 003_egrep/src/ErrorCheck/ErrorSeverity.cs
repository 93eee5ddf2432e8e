/*
 * Orders result severities by rising value, from Success 0 to Critical 3.
 */
namespace e_grep.ErrorCheck
{
    public enum ErrorSeverity
    {
        Success = 0,
        Warn = 1,
        Error = 2,
        Critical = 3,
    }
}
