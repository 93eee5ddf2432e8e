using System;
using System.Runtime.Serialization;


namespace pelvivan.Gamereport.V1
{
    [Serializable()]
    [DataContract()]
    public class clsPenalty
    {
        [DataMemberAttribute]
        public int id;
        /// <summary>
        /// stores the player id of the offender
        /// </summary>
        [DataMemberAttribute]
        public int offender;
        /// <summary>
        /// stores the player ID of the player that actually served the penalty - usually the same ID as offender
        /// </summary>
        [DataMemberAttribute]
        public int servedBy;

        /// <summary>
        /// new penalty store teams by home team / not home team
        /// </summary>
        [DataMemberAttribute]
        public bool isHomeTeam;

        /// <summary>
        /// stores the game time when this penalty occured
        /// </summary>
        [DataMemberAttribute]
        public int gametime;

        /// <summary>
        /// stores the game time when this penalty started
        /// </summary>
        [DataMemberAttribute]
        public int starttime;

        /// <summary>
        /// If negative the penalty was not ended by an end of penalty or a goal - this value must be calculated seperately before submitting or calculating anything to do with it
        /// </summary>
        [DataMemberAttribute]
        public int endtime;

        /// <summary>
        /// stores the penalty offense
        /// </summary>
        [DataMemberAttribute]
        public string penaltyType;

        /// <summary>
        /// Stores the length of the penalty in seconds.
        /// </summary>
        [DataMemberAttribute]
        public int penaltyLengthSeconds;
        /// <summary>
        /// calcStartTime and calcEndTime start at -1 until they are calculated.
        /// </summary>
        [DataMemberAttribute]
        public int calcStartTime;
        [DataMemberAttribute]
        public int calcEndTime;

        /// <summary>
        /// stores the playByPlayActionID for scorereporters use
        /// </summary>
        [DataMemberAttribute]
        public int playByPlayActionID;

        /// <summary>
        /// stores if this penalty is a coincidental penalty THIS penalty is the reason for another penalty being set off
        /// </summary>
        public bool isCoincidentalUp;

        /// <summary>
        /// stores if this penalty is a counter coincidental penalty THIS penalty counters another penalty being set off
        /// </summary>
        public bool isCoincidentalDown;

        /// <summary>
        /// stores if this penalty will influences the penalty statistics in the gamesummary
        /// </summary>
        public bool influencesGS;

        public bool hasBeenAdded;

        /// <summary>
        /// do not store - used to determine if a penalty has been manually added by the user or has been added through the penalty table search function
        /// </summary>
        public bool isSearchSource;

        /// <summary>
        /// do not store - used to determine if a penalty has already been calculated as "coincidental up"
        /// </summary>
        public bool alreadyCountedUp;

        /// <summary>
        /// do not store - used to determine if a penalty has already been calculated as "coincidental down"
        /// </summary>
        public bool alreadyCountedDown;

        public int stufe;
        public string kombiTyp;

        [DataMemberAttribute]
        public DateTime timestamp;

        /// <summary>
        /// added this to split up penalties with a changebox in between better
        /// </summary>
        public int partNr;


        /// <summary>
        /// -1 marks the offender, times and calculated times as unset; influencesGS defaults to
        /// true.
        /// </summary>
        public clsPenalty()
        {
            id = 0;
            offender = -1;
            servedBy = -1;
            isHomeTeam = true;
            gametime = -1;
            starttime = -1;
            endtime = -1;
            penaltyType = "";
            penaltyLengthSeconds = 0;
            calcStartTime = -1;
            calcEndTime = -1;
            playByPlayActionID = 0;
            influencesGS = true;
            stufe = 0;

        }

        /// <summary>
        /// penalty length in full minutes
        /// </summary>
        [DataMemberAttribute]
        public int pim
        {
            get
            {
                return penaltyLengthSeconds / 60;
            }
            set
            {
                penaltyLengthSeconds = value * 60;
            }
        }
        /// <summary>
        /// if a penalty has no explicid endtime, this provides it
        /// </summary>
        /// <param name="maximumGametime">to determine the maximum time in a match (for a match penalty)</param>
        /// <returns></returns>
        public GameTime GetAutoEndTime(GameTime maximumGametime)
        {
            // An endtime that was already recorded takes priority over any calculated end.
            if (endtime >= 0) return GameTime.FromSeconds(endtime);
            else if (penaltyType == "GA-MI" || penaltyType == "GAMI" ||penaltyType == "MATCH")
                return maximumGametime; // match penalty - maximum time in match
            else
            {
                // Depends on starttime having been set; left at -1 the end comes out one second
                // early.
                int time = starttime + penaltyLengthSeconds;
                // The calculated end is capped at the maximum game time.
                if ((GameTime)time > maximumGametime)
                    time = (int)maximumGametime;
                return GameTime.FromSeconds(time);
            }
        }
    }
}
