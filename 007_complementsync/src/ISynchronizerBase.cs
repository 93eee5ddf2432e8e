/*
 * Member shared by synchronizer clients and masters: a settable Secret string.
 */
namespace complement.sync
{
    public interface ISynchronizerBase
    {
        string Secret { get; set; }
    }
}
