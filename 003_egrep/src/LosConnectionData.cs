/*
 * Plain holder for two server URL prefixes, API and EasyRef.
 */
namespace e_grep
{
    public class LosConnectionData
    {
        public LosConnectionData() { }

        public string ApiServerUrlPrefix { get; set; }
        public string EasyRefServerUrlPrefix { get; set; }
    }
}
