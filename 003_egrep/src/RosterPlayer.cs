using System;

namespace e_grep
{
    /// <summary>
    /// Roster entry of one player, with the position code worked out from positionId.
    /// </summary>
    public class RosterPlayer
    {
        public RosterPlayer() { }

        public int id { get; set; }
        public string lastname { get; set; }
        public string firstname { get; set; }
        public string middlename { get; set; }
        public DateTime? birthdate { get; set; }
        public double weight { get; set; }                  // kg
        public double height { get; set; }                  // cm
        public string imageUrl { get; set; }                // full path
        public string jerseyNr { get; set; }                // 7
        /// <summary>
        /// Read-only and derived from positionId; values outside 1 to 8 give an empty string.
        /// </summary>
        public string position
        {
            get
            {
                switch (positionId)
                {
                    case 1:
                        return "G";
                    case 2:
                        return "D";
                    case 3:
                        return "LD";
                    case 4:
                        return "RD";
                    case 5:
                        return "F";
                    case 6:
                        return "LF";
                    case 7:
                        return "RF";
                    case 8:
                        return "C";
                    default:
                        return "";
                }
            }
        }
        public int positionId { get; set; }                              // ( G  / 1,  D / 2,    LD / 3,  RD / 4,  F / 5,  LF / 6,  RF / 7,  C / 8)
        public string captain { get; set; }                               // ( C , A , A ) (only shown in good club rosters, otherwise empty)
        public string nation { get; set; }                                 // EST (shown in all rosters)
        public string classification { get; set; }                          // P (shown in all rosters)
        public string licenseNr { get; set; }                                // (shown in all rosters)
        public bool isExtended { get; set; }        
        ///True: the number of players are extended (usual rule)
        ///False: the number of players are not extended, e.g. 2021office rule for WW and WWU20 U17 tournaments
    }
}
