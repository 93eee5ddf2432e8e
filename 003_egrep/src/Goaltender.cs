/*
 * Enumerates five goaltender kinds; PRIMARY is zero and UNDEFINED is four.
 */
namespace e_grep
{
    public enum Goaltender
    {
        PRIMARY = 0,
        SECONDARY = 1,
        EMERGENCY = 2,
        EMPTYNET = 3,
        UNDEFINED = 4,  
    }
}
