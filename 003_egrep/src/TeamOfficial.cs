/*
 * Plain data for one team official: name parts, an optional birth date, free-form additional data
 * and an isExtended flag.
 */
using System;

namespace e_grep
{

    public class TeamOfficial
    {
        public TeamOfficial() { }

        public int id { get; set; }
        public string lastname { get; set; }
        public string firstname { get; set; }
        public string middlename { get; set; }
        public DateTime? birthdate { get; set; }
        public string additionalData { get; set; }
        public bool isExtended { get; set; }
    }
}
