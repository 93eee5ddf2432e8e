/*
 * Holds one team's per-game figures, most of them split by period, along with powerplay, faceoff,
 * time, color and recent-shot values, marked for DataContract serialization. goalsTotal,
 * shotsOnGoalTotal and PIMTotal are computed on each read as sums of their period fields. addGoal
 * and addSOG route an event to a period field by period code: 1 to 4 map directly, 11 to 98 go to
 * overtime and 99 to the shootout. addFaceoff counts into the faceoff totals and
 * addFaceoffWithZone into the zone fields, each on its own. The reset methods zero the goal, shot
 * and faceoff groups before recounting.
 */
using System;
using System.Runtime.Serialization;

namespace e_grep.Gamereport.V1
{
    /// <summary>
    /// With DataContract present, DataContractSerializer writes only members marked DataMember. The
    /// private _goalstotal and _PIMtotal are therefore left out, while the three computed totals
    /// are written.
    /// </summary>
    [Serializable]
    [DataContract()]
    public class clsTeam
    {


        [System.Runtime.Serialization.DataMemberAttribute()]
        public bool isHomeTeam;
        [System.Runtime.Serialization.DataMemberAttribute()]
        public string teamName;
        [System.Runtime.Serialization.DataMemberAttribute()]
        public string teamShortName;
        [System.Runtime.Serialization.DataMemberAttribute()]
        public string teamNameInternational;
        [System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<Int32> teamid;
        [System.Runtime.Serialization.DataMemberAttribute()]
        public int divisionID;
        [System.Runtime.Serialization.DataMemberAttribute()]
        public string teamSeasonId;

        // goals
        [System.Runtime.Serialization.DataMemberAttribute()]
        public int goalsPer1;
        [System.Runtime.Serialization.DataMemberAttribute()]
        public int goalsPer2;
        [System.Runtime.Serialization.DataMemberAttribute()]
        public int goalsPer3;
        [System.Runtime.Serialization.DataMemberAttribute()]
        public int goalsPer4;
        [System.Runtime.Serialization.DataMemberAttribute()]
        public int goalsPerOVT;
        [System.Runtime.Serialization.DataMemberAttribute()]
        public int goalsgws; // Penalty shootout
        int _goalstotal;

        // shots on goal
        [System.Runtime.Serialization.DataMemberAttribute()]
        public int shotsOnGoalPer1;
        [System.Runtime.Serialization.DataMemberAttribute()]
        public int shotsOnGoalPer2;
        [System.Runtime.Serialization.DataMemberAttribute()]
        public int shotsOnGoalPer3;
        [System.Runtime.Serialization.DataMemberAttribute()]
        public int shotsOnGoalPer4;
        [System.Runtime.Serialization.DataMemberAttribute()]
        public int shotsOnGoalPerOVT;
        [System.Runtime.Serialization.DataMemberAttribute()]
        public int shotsOnGoalGWS; // Penalty Shootout

        // Powerplay

        [System.Runtime.Serialization.DataMemberAttribute()]
        public int PowerplaySuccess;
        [System.Runtime.Serialization.DataMemberAttribute()]
        public int PowerPlayOpp;
        [System.Runtime.Serialization.DataMemberAttribute()]
        public int ShorthandedSuccess;
        [System.Runtime.Serialization.DataMemberAttribute()]
        public int ShorthandedOpp;
        [System.Runtime.Serialization.DataMemberAttribute()]
        public int FaceoffSuccessTotal;
        [System.Runtime.Serialization.DataMemberAttribute()]
        public int FaceoffOppTotal;
        [System.Runtime.Serialization.DataMemberAttribute()]
        public int FaceoffSuccessDefZone;
        [System.Runtime.Serialization.DataMemberAttribute()]
        public int FaceoffOppDefZone;
        [System.Runtime.Serialization.DataMemberAttribute()]
        public int FaceoffSuccessNeutralZone;
        [System.Runtime.Serialization.DataMemberAttribute()]
        public int FaceoffOppNeutralZone;
        [System.Runtime.Serialization.DataMemberAttribute()]
        public int FaceoffSuccessOffZone;
        [System.Runtime.Serialization.DataMemberAttribute()]
        public int FaceoffOppOffZone;


        [System.Runtime.Serialization.DataMemberAttribute()]
        public int PIMPer1;
        [System.Runtime.Serialization.DataMemberAttribute()]
        public int PIMPer2;
        [System.Runtime.Serialization.DataMemberAttribute()]
        public int PIMPer3;
        [System.Runtime.Serialization.DataMemberAttribute()]
        public int PIMPer4;
        [System.Runtime.Serialization.DataMemberAttribute()]
        public int PIMPerOVT;
        int _PIMtotal;
        [System.Runtime.Serialization.DataMemberAttribute()]
        public int timeLeading;
        [System.Runtime.Serialization.DataMemberAttribute()]
        public int timeTied;
        [System.Runtime.Serialization.DataMemberAttribute()]
        public int timeTrailing;
        [System.Runtime.Serialization.DataMemberAttribute()]
        public int TimeOnPowerplay;
        [System.Runtime.Serialization.DataMemberAttribute()]
        public int TimeNotScored;
        [System.Runtime.Serialization.DataMemberAttribute()]
        public int TimeOnPowerplaySeason;
        [System.Runtime.Serialization.DataMemberAttribute()]
        public int TimeNotScoredSeason;
        [System.Runtime.Serialization.DataMemberAttribute()]
        public int TimeTillPowerplaySuccessAvg;
        [System.Runtime.Serialization.DataMemberAttribute()]
        public int timeoutTakenAt;
        [System.Runtime.Serialization.DataMemberAttribute()]
        public int icingsCommitted;
        [System.Runtime.Serialization.DataMemberAttribute()]
        public int offsidesCommitted;

        [System.Runtime.Serialization.DataMemberAttribute()]
        public int timeInOffensiveZoneInMilliSec;
        [System.Runtime.Serialization.DataMemberAttribute()]
        public int timeInNeutralZoneInMilliSec;
        [System.Runtime.Serialization.DataMemberAttribute()]
        public int timeInDefensiveZoneInMilliSec;

        [System.Runtime.Serialization.DataMemberAttribute()]
        public int colorFGred;
        [System.Runtime.Serialization.DataMemberAttribute()]
        public int colorFGgreen;
        [System.Runtime.Serialization.DataMemberAttribute()]
        public int colorFGblue;

        [System.Runtime.Serialization.DataMemberAttribute()]
        public int colorBGred;
        [System.Runtime.Serialization.DataMemberAttribute()]
        public int colorBGgreen;
        [System.Runtime.Serialization.DataMemberAttribute()]
        public int colorBGblue;

        [System.Runtime.Serialization.DataMemberAttribute()]
        public string CommercialPermit;

        [System.Runtime.Serialization.DataMemberAttribute()]
        public int durationSinceLastShotOnGoalSek;

        [System.Runtime.Serialization.DataMemberAttribute()]
        public string shotsOnGoalInLast20MinutesCSV;

        /// <summary>
        /// Starts the shot CSV as an empty string rather than null. DataContractSerializer does not
        /// call this constructor, so a deserialized instance takes the value from the data.
        /// </summary>
        public clsTeam()
        {
            shotsOnGoalInLast20MinutesCSV = "";
        }

        /// <summary>
        /// Always reads as the sum of the six goal fields, shootout included. A set value, for
        /// example during deserialization, goes to _goalstotal and does not change what the getter
        /// returns. Example: 1, 0, 2 and 0 in the periods, 1 in overtime and 1 shootout goal give
        /// 5.
        /// </summary>
        [System.Runtime.Serialization.DataMemberAttribute()]
        public int goalsTotal
        {
            get
            {
                return goalsPer1 + goalsPer2 + goalsPer3 + goalsPer4 + goalsPerOVT + goalsgws;
            }
            set
            {
                _goalstotal = value;
            }
        }

        /// <summary>
        /// Summed from the six shot fields on every read, shootout shots included, so it always
        /// follows them.
        /// </summary>
        [System.Runtime.Serialization.DataMemberAttribute()]
        public int shotsOnGoalTotal
        {
            get
            {
                return shotsOnGoalPer1 + shotsOnGoalPer2 + shotsOnGoalPer3 + shotsOnGoalPer4 + shotsOnGoalPerOVT + shotsOnGoalGWS;
            }
            set { }
        }

        /// <summary>
        /// Sums the five period PIM fields; there is no shootout PIM field. A set value goes to
        /// _PIMtotal and leaves the sum unchanged.
        /// </summary>
        [System.Runtime.Serialization.DataMemberAttribute()]
        public int PIMTotal
        {
            get
            {
                return PIMPer1 + PIMPer2 + PIMPer3 + PIMPer4 + PIMPerOVT;
            }
            set { _PIMtotal = value; }
        }

        public void resetGoals()
        {
            goalsPer1 = goalsPer2 = goalsPer3 = goalsPer4 = goalsPerOVT = goalsgws = 0;
        }

        public void resetSOG()
        {
            // The total reads 0 afterwards because its getter sums the period fields zeroed in the
            // same statement.
            shotsOnGoalTotal = shotsOnGoalPer1 = shotsOnGoalPer2 = shotsOnGoalPer3 = shotsOnGoalPer4 = shotsOnGoalPerOVT = shotsOnGoalGWS = 0;
        }

        /// <summary>
        /// Clears both the totals fed by addFaceoff and the zone fields fed by addFaceoffWithZone.
        /// </summary>
        public void resetFaceoffs()
        {
            FaceoffOppTotal = FaceoffSuccessTotal = 0;
            FaceoffOppDefZone = FaceoffOppNeutralZone = FaceoffOppOffZone = 0;
            FaceoffSuccessDefZone = FaceoffSuccessNeutralZone = FaceoffSuccessOffZone = 0;
        }

        public void addGoal(int period)
        {
            // Periods 1 to 4 go to their own fields, 11 to 98 to the single overtime field and 99
            // to the shootout. Codes 0, 5 to 10, negatives and values above 99 are ignored.
            // Example: period 12 increments goalsPerOVT.
            if (period == 1)
                goalsPer1++;
            else if (period == 2)
                goalsPer2++;
            else if (period == 3)
                goalsPer3++;
            else if (period == 4)
                goalsPer4++;
            else if (period >= 11 && period<=98)  // overtime 
                goalsPerOVT++; 
            else if (period == 99) // gws
                goalsgws++; 
        }

        public void addSOG(int period)
        {
            // Uses the same period mapping as addGoal, so a goal and its shot land in matching
            // buckets when both are given the same period code.
            if (period == 1)
                shotsOnGoalPer1++;
            else if (period == 2)
                shotsOnGoalPer2++;
            else if (period == 3)
                shotsOnGoalPer3++;
            else if (period == 4)
                shotsOnGoalPer4++;
            else if (period >= 11 && period<=98) // overtime 
                shotsOnGoalPerOVT++;
            else if (period == 99) // gws
                shotsOnGoalGWS++;
        }


        /// <summary>
        /// Updates only the totals. Unlike the player class, the team's addFaceoffWithZone does not
        /// rebuild the totals, so the two methods keep separate counts.
        /// </summary>
        public void addFaceoff(bool gewonnen)
        {

            FaceoffOppTotal++;
            if (gewonnen) FaceoffSuccessTotal++;

        }


        // faceoffs mit zone (TIMv2)
        public void addFaceoffWithZone(int zone, bool gewonnen)
        {
            // Zone 0 is defensive, 1 neutral and 2 offensive. Other zones count nothing, and
            // FaceoffOppTotal and FaceoffSuccessTotal are not touched.
            switch (zone)
            {
                case 0:
                    FaceoffOppDefZone++;
                    if (gewonnen) FaceoffSuccessDefZone++;
                    break;
                case 1:
                    FaceoffOppNeutralZone++;
                    if (gewonnen) FaceoffSuccessNeutralZone++;

                    break;
                case 2:
                    FaceoffOppOffZone++;
                    if (gewonnen) FaceoffSuccessOffZone++;
                    break;
                default:
                    break;
            }
        }



    }
}
