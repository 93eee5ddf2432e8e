/*
 * Stores one goal: the scorer and two assist player ids, flags for empty net, penalty shot, own
 * goal, game-winning and game-tying goal, twelve further numbered player slots, the shot location
 * zones, distance and the resulting score. Goals sort by gametime in seconds.
 */
using System;
using System.Runtime.Serialization;

namespace pelvivan.Gamereport.V1
{
    [Serializable()]
    [DataContract()]
    public class clsGoal: IComparable<clsGoal>
    {
        [DataMemberAttribute]
        public int id;

        [DataMemberAttribute]
        public int goalnr;

        [DataMemberAttribute]
        public int gametime;

        [DataMemberAttribute]
        public int scoredBy;

        [DataMemberAttribute]
        public int assistBy;

        [DataMemberAttribute]
        public int assist2By;

        [DataMemberAttribute]
        public bool isEmptyNet;

        [DataMemberAttribute]
        public bool isPShot;

        [DataMemberAttribute]
        public int gameStrength;

        [DataMemberAttribute]
        public bool isGWG;

        [DataMemberAttribute]
        public bool isGTG;

        [DataMemberAttribute]
        public bool isOwnGoal;

        [DataMemberAttribute]
        public bool scoredByHomeTeam;

        [DataMemberAttribute]
        public int pp1;

        [DataMemberAttribute]
        public int pp2;

        [DataMemberAttribute]
        public int pp3;

        [DataMemberAttribute]
        public int pp4;

        [DataMemberAttribute]
        public int pp5;

        [DataMemberAttribute]
        public int pp6;

        [DataMemberAttribute]
        public int np1;

        [DataMemberAttribute]
        public int np2;

        [DataMemberAttribute]
        public int np3;

        [DataMemberAttribute]
        public int np4;

        [DataMemberAttribute]
        public int np5;

        [DataMemberAttribute]
        public int np6;

        [DataMemberAttribute]
        public int GoalNetAreaAsForward;

        [DataMemberAttribute]
        public int scoringZoneSeenFromGK;

        [DataMemberAttribute]
        public string extra1;

        [DataMemberAttribute]
        public string extra2;

        [DataMemberAttribute]
        public int playByPlayActionID;

        [DataMemberAttribute]
        public int shottype;

        [DataMemberAttribute]
        public double scoringDistance;

        [DataMemberAttribute]
        public string newScore;

        [DataMemberAttribute]
        public DateTime timestamp;

        /// <summary>
        /// The value -1 marks gametime, scorer and second assist as unset. scoredByHomeTeam
        /// defaults to true, so an away goal must set it explicitly.
        /// </summary>
        public clsGoal()
        {
            id = 0;
            goalnr = 0;
            gametime = -1;
            scoredBy = -1;
            assistBy = 1; //because new scorereport setup assistBy is in fact the pass before the controlled shot
            assist2By = -1;
            isEmptyNet = false;
            isPShot = false;
            gameStrength = 0;
            isGWG = false;
            isGTG = false;
            isOwnGoal = false;
            scoredByHomeTeam = true;
            
        }

        /// <summary>
        /// Reads gametime as seconds and prints minutes and seconds with no separator. 754 gives
        /// "1234", 7500 gives "12500", and the unset value -1 gives "00-01".
        /// </summary>
        public string GameTimeMMSS
        {
            get
            {
                return (gametime / 60).ToString("00") + (gametime % 60).ToString("00");
                
            }
        }
        /// <summary>
        /// Orders only by gametime, so goals with unset time (-1) sort ahead of all timed goals.
        /// </summary>
        public int CompareTo(clsGoal other)
        { return gametime.CompareTo(other.gametime); }

    }
}
