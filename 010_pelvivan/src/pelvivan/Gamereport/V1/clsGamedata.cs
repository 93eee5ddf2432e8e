/*
 * Flat store of game metadata: identifiers, venue, schedule, real period start and end times kept
 * as strings, period and overtime structure, playfield size and game-winning or game-tying scorer
 * ids.
 */
using System;
using System.Runtime.Serialization;


namespace pelvivan.Gamereport.V1
{
    [Serializable()]
    [DataContract()]
    public class clsGamedata
    {
        public string createdBy;
        public string gamename;
        public int divisionID;
        public int gameid;
        public string eventName;
        public string venueNameOnGR;
        public int venueID;
        public DateTime ScheduledGameStart;
        public string RealGameStart;
        public string RealGameEnd;
        /// <summary>
        /// Nullable, so an unknown attendance can be told apart from zero.
        /// </summary>
        public int? Attendance;
        public string currentGameTime;
        public int currentPeriod;
        public string lastActionGameTimeAsMMSS;
        public string currentGameTimeAsText;
        public string comment;
        public int periodLengthSec;
        public int periodNum;
        public int overtimeLengthSec;
        public int overtimeNum;
        public int gameEndPeriod;
        public int gameEndTimeSeconds;
        public double PLAYFIELD_LONGSIDE_METERS;
        public double PLAYFIELD_SHORTSIDE_METERS;
        public int gameWinningGoalPlayerIDHome;
        public int gameWinningGoalPlayerIDAway;
        public int gameTieingGoalPlayerIDHome;
        public int gameTieingGoalPlayerIDAway;
        public int GwsShots { get; set; }
        /// <summary>
        /// True for any nonzero GwsShots, including a negative one.
        /// </summary>
        public bool hasGWS { get { return GwsShots != 0; } }

        public string RealStart1;
        public string RealEnd1;
        public string RealStart2;
        public string RealEnd2;
        public string RealStart3;
        public string RealEnd3;
        public string RealStart4;
        public string RealEnd4;
        public string RealStartOT;
        public string RealEndOT;
        public string RealStartGWS;
        public string RealEndGWS;
        /// <summary>
        /// Each read returns the current DateTime.Now ticks, not a stored value, and the setter
        /// discards its input. The Obsolete attribute makes each use of this property raise a
        /// compiler warning.
        /// </summary>
        [Obsolete]public long getTimestamp
        {
            get
            {
                return DateTime.Now.Ticks;
            }
            set
            {
            }
        }
    }
}
