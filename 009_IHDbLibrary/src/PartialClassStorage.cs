/*
 * Declares a partial class with only an empty public constructor and no state.
 */
namespace IHDbLibrary
{
    public partial class PartialClassStorage
    {
        public PartialClassStorage()
        {
        }
    }
}
