/*
 * Data shapes for a response that carries a status, a message, a duration and a list of officials,
 * each with a pass number, names and job name.
 */
using System.Collections.Generic;

namespace e_grep.ui
{
    public class EasyRefGameOfficialData
    {
        public int StatusId { get; set; }
        public string StatusMsg { get; set; }
        public List<EasyRefGameOfficial> Data { get; set; }
        public int Duration { get; set; }
    }

    public class EasyRefGameOfficial
    {
        public string PassNr { get; set; }
        public string Firstname { get; set; }
        public string Lastname { get; set; }
        public string Jobname { get; set; }
    }
}
