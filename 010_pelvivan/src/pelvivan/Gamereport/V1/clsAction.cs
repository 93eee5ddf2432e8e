/*
 * Holds one recorded play-by-play action (type, subtype, shot type, team, puck coordinates, game
 * time in milliseconds) and builds a fixed-width text line from it. The displayedtype getter
 * builds that line from the private helpers for time, direction, labels and distance, and it also
 * reads scoringZoneSeenFromGK. Both computed properties are DataMember properties with empty
 * setters, so an incoming value is discarded and each read recomputes the result from the fields.
 * xp and yp are scaled as fractions of 600 and 300 against the playfield long and short sides in
 * meters.
 */
using System;
using System.Runtime.Serialization;


namespace pelvivan.Gamereport.V1
{
    [Serializable()]
    [DataContract()]
    public class clsAction
    {
        [DataMemberAttribute]
        public int id;
        [DataMemberAttribute]
        public int xp;
        [DataMemberAttribute]
        public int yp;
        [DataMemberAttribute]
        public string actiontype;
        [DataMemberAttribute]
        public int subtype;
        [DataMemberAttribute]
        public int shottype;
        [DataMemberAttribute]
        public int team;
        [DataMemberAttribute]
        public int gametimeMS;
        [DataMemberAttribute]
        public bool withError;
        [DataMemberAttribute]
        public int playeridHome;
        [DataMemberAttribute]
        public int playeridAway;
        [DataMemberAttribute]
        public bool aPlayedLeft;
        [DataMemberAttribute]
        public double PLAYFIELD_LONGSIDE_METERS;
        [DataMemberAttribute]
        public double PLAYFIELD_SHORTSIDE_METERS;
        [DataMemberAttribute]
        public bool hasVideo;
        [DataMemberAttribute]
        public int GoalNetAreaAsForward;
        public string currentScore = "";

        #region Konstruktoren
        /// <summary>
        /// withError starts true, so a new action shows the "[inc.]" suffix until a caller clears
        /// it. Both player ids start at 0. The aPlayedLeft parameter and GoalNetAreaAsForward are
        /// not assigned here, so those fields keep their defaults.
        /// </summary>
        public clsAction(int id, string actiontype, int xp, int yp, int team, int gametime, bool aPlayedLeft, double longside, double shortside, 
            int defaultSubtype, bool hasVideo, int shottype)
        {
            this.id = id;
            this.actiontype = actiontype;
            this.xp = xp;
            this.yp = yp;
            this.subtype = defaultSubtype;
            this.shottype = shottype;
            this.team = team;
            this.gametimeMS = gametime;
            this.withError = true;
            this.playeridHome = 0;
            this.playeridAway = 0;
            this.PLAYFIELD_LONGSIDE_METERS = longside;
            this.PLAYFIELD_SHORTSIDE_METERS = shortside;
            this.hasVideo = hasVideo;
            this.currentScore = "";
        }
        /// <summary>
        /// Parameterless constructor for serializers. Every field keeps its default, and
        /// currentScore stays "" from its initializer.
        /// </summary>
        public clsAction()
        {
        }
        #endregion

        /// <summary>
        /// A private property still serializes because it is marked DataMember. The empty setter
        /// lets deserialization run without changing any state.
        /// </summary>
        [DataMemberAttribute]
        private string displayedtype
        {
            get
            {
                // The "##.00m" format drops leading zeros, so the text is 4 to 6 characters long:
                // 12.345 gives "12.35m" and 5.2 gives "5.20m". distanceSpaces adds enough spaces
                // to right-align it to a width of 6.
                string distance = internalgdist().ToString("##.00m");
                int distanceSpaces = 6 - distance.Length; // determines how many spaces to use after a shot when displaying a shottype
                // Pads to four digits, so id 7 becomes "0007". Ids of 10000 or more make the line
                // wider.
                string idSTR = this.id.ToString("0000");
                string direction = directionIndicator();
                // Team 0 prints as A and any other value as B.
                string teamID = (this.team == 0) ? "A" : "B";
                string cActionType = FormatActionType();
                string cActionSubType = FormatShotType();
                string isVideo = hasVideo ? "V" : " ";
                // Column padding stays at zero if the type, subtype and score
                // together exceed 15 characters.
                int actionTypePadding = Math.Max(0, 15 - cActionType.Length - actiontype.Length - (currentScore ?? "").Length); // determines how many spaces to display between an actiontype and its subtype
                // The shot-type column is 7 wide. "B-HAND" gets 1 space and an empty shot type
                // gets 7. These spaces are added to distanceSpaces before the distance is written.
                int actionSubtypePadding = 7 - cActionSubType.Length;
                string inclPositions = withError ? "[inc.]" : "";
                // Example: gametimeMS 754000, id 7, team 0, SHOT subtype 3, no video, no error
                // gives a line that starts "12:34 0007   A> SHOT GOAL--". The direction mark
                // depends on aPlayedLeft.
                return ms2mmss(gametimeMS) + " " + idSTR + " " + isVideo + " " + teamID + direction + " " + actiontype + " " + cActionType + currentScore
                    + new string(' ', actionTypePadding) + cActionSubType
                    + new string(' ', actionSubtypePadding + distanceSpaces) + distance
                    + " [" + scoringZoneSeenFromGK + ">" + GoalNetAreaAsForward+"]"
                    + inclPositions;
            }
            set { }
        }

        /// <summary>
        /// Gives "&gt;" when team 0 has aPlayedLeft set, or when any other team has it cleared.
        /// Otherwise it gives "&lt;".
        /// </summary>
        private string directionIndicator()
        {
            return ((this.team == 0 && aPlayedLeft) || (this.team != 0 && !aPlayedLeft)) ? ">" : "<";
        }

        /// <summary>
        /// Combines actiontype with subtype. For SHOT, any subtype other than 0, 2 or 3 becomes
        /// "SAVE". An unknown actiontype gives "", which widens the padding after it.
        /// </summary>
        private string FormatActionType()
        {
            switch (actiontype)
            {
                case "SHOT":
                    {
                        switch (subtype)
                        {
                            case 0: return "MISS";
                            case 2: return "BLOCKED";
                            case 3: return "GOAL--";
                            default: return "SAVE";
                        }
                    }
                case "HIT":
                    {
                        switch (subtype)
                        {
                            case 0: return "CLEAN";
                            default: return "PENALTY";
                        }
                    }
                case "P-SHOT":
                    {
                        switch (subtype)
                        {
                            case 0: return "MISSED";
                            default: return "GOAL--";
                        }
                    }
                default: return "";
            }
        }

        /// <summary>
        /// Only codes 1 to 4 have a label; every other shottype prints as an empty column.
        /// </summary>
        private string FormatShotType()
        {
            switch(shottype)
            {
                case 1: return "SLAP";
                case 2: return "B-HAND";
                case 3: return "TIPIN";
                case 4: return "WRIST";
                default: return "";
            }
        }
        
        /// <summary>
        /// Integer division drops the milliseconds, so 754999 becomes "12:34". Minutes are not
        /// wrapped at 60: 7500000 gives "125:00".
        /// </summary>
        private string ms2mmss(int value)
        {
            value = value / 1000;
            int minutes = value / 60;
            int seconds = value % 60;
            string mm = minutes.ToString();
            if (minutes < 10) mm = "0" + mm;
            string ss = seconds.ToString();
            if (seconds < 10) ss = "0" + ss;
            return mm + ":" + ss;
        }

        private double internalgdist()
        {
            double centery = PLAYFIELD_SHORTSIDE_METERS / 2.0;
            double centerx;
            // && binds tighter than ||, so this is two conjunctions. A team value other than 0 or
            // 1 always falls to the 4.0 end.
            if (team == 0 && aPlayedLeft || team == 1 && !aPlayedLeft) centerx = PLAYFIELD_LONGSIDE_METERS - 4.0;
            else centerx = 4.0;
            double x = (((double)(xp) / 600.0) * PLAYFIELD_LONGSIDE_METERS) - centerx;
            double y = (((double)(yp) / 300.0)  * PLAYFIELD_SHORTSIDE_METERS) - centery;
            return Math.Sqrt((x * x) + (y * y));
        }

        
        /// <summary>
        /// Tells where zone the shot was fired from, as seen from the GK
        /// </summary>
        [DataMemberAttribute]
        public int scoringZoneSeenFromGK
        {
            // Returns zone 0 to 9 from the raw coordinates. The branch depends on which way the
            // team played.
            get
            {
                double angularCoeff = -0.8524590163934426;
                double bangularCoeff = 0.8524590163934426;
                bool homeTeamMovedRight = (aPlayedLeft && team == 1) || (!aPlayedLeft && team == 0); //only for the home team does the info refer to, thus we have to reverse this parameter for the away team!
                if (homeTeamMovedRight)
                {
                    // Conditions are checked in order, so a yp in 40..79 reaches the yp < 80 zones
                    // first. Points with xp from 40 to 107 fall through to the diagonal split.
                    if (xp < 40) return 0;
                    else if (yp < 80 && xp > 200) return 7;
                    else if (yp < 80 && xp > 107 && xp <= 200) return 4;
                    else if (yp >= 40 && yp <= 220 && xp > 200) return 8;
                    else if (yp >= 40 && yp <= 220 && xp > 107 && xp <= 200) return 5;
                    else if (yp > 220 && xp > 200) return 9;
                    else if (yp > 220 && xp > 107 && xp <= 200) return 6;
                    else
                    {
                        // Splits the area near the net into zones 1 to 3 along two sloped lines
                        // through yp 132 and yp 168 at xp 40. Example: xp 100, yp 50 gives -82 <
                        // floor(-51.15) = -52, so zone 1. xp 100, yp 150 fails both tests, so zone
                        // 2.
                        if ((yp-132) < Math.Floor(angularCoeff * (xp - 40))) return 1;
                        else if ((yp-168) > Math.Floor(bangularCoeff * (xp - 40))) return 3;
                        else return 2;
                    }
                }
                else //away team moes to the left, which we count as if home team moved to rigth for convenience of calculation
                {
                    // Mirror of the other branch around xp 600. Zones 7 and 9 and zones 4 and 6
                    // swap sides, and the diagonal split starts at xp 493.
                    if (xp > 560) return 0;
                    else if (yp < 80 && xp < 400) return 9;
                    else if (yp < 80 && xp >= 400 && xp < 493) return 6;
                    else if (yp >= 40 && yp <= 220 && xp < 400) return 8;
                    else if (yp >= 40 && yp <= 220 && xp >= 400 && xp < 493) return 5;
                    else if (yp > 220 && xp < 400) return 7;
                    else if (yp > 220 && xp >= 400 && xp < 493) return 4;
                    else
                    {
                        // Example: xp 520, yp 100 gives 20 < floor(0.852 × 27) = 23, so zone 3.
                        if ((yp-80) < Math.Floor(bangularCoeff * (xp - 493))) return 3;
                        else if ((yp-220) > Math.Floor(angularCoeff * (xp - 493))) return 1;
                        else return 2;
                    }
                }
            }
            // Empty setter; an incoming value is discarded and the zone is always recomputed from
            // xp and yp.
            set { }
        }
     }
}
