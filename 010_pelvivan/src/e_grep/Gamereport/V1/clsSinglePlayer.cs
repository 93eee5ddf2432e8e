/*
 * Holds one player's identity, game-report line data and a large set of statistic counters, and
 * updates a subset of them from live events. The add methods (shots, assists, penalties, faceoffs,
 * hits, blocks) increment counters and rebuild the totals that depend on them. shotsOnGoal is
 * rebuilt from saves and goals, points from assists and goals, and faceoff totals from the three
 * zone counts when zones are used. resetTVvalues zeroes that subset so a game can be counted again
 * from its events. The jersey string decides participation and sort order, and converts to an int,
 * with -1 for blank or non-numeric text. playerdata renders a fixed-width text line, and
 * savePercentage derives a percentage from shots and goals against.
 */
using System;
using System.Linq;

namespace e_grep.Gamereport.V1
{
    /// <summary>
    /// Implements non-generic IComparable, so List.Sort or Array.Sort without a comparer order
    /// players by jersey string through CompareTo.
    /// </summary>
    public class clsSinglePlayer : IComparable
    {
        #region runtime fields

        public int? sogOnGameReport;
        public bool isHomeTeam;
        public string extra1;
        public string extra2;
        public Int32 GamesPlayedThisSeason;
        public Int32 GamesPlayedThisRegularSeason;
        public Int32 GamesPlayedThisPlayoff;
        public Int32 GamesPlayedThisQF;
        public Int32 GamesPlayedThisSF;
        public Int32 GamesPlayedThisFIN;
        public Int32 GamesPlayedAllSeasons;
        public Int32 GamesPlayedAllPlayoffs;
        public Int32 GoalsScoredThisSeason;
        public Int32 GoalsScoredThisRegularSeason;
        public Int32 GoalsScoredThisPlayoff;
        public Int32 GoalsScoredThisQF;
        public Int32 GoalsScoredThisSF;
        public Int32 GoalsScoredThisFIN;
        public Int32 GoalsScoredAllSeasons;
        public Int32 GoalsScoredAllPlayoffs;
        public Int32 AssistsScoredThisSeason;
        public Int32 AssistsScoredThisRegularSeason;
        public Int32 AssistsScoredThisPlayoff;
        public Int32 AssistsScoredThisQF;
        public Int32 AssistsScoredThisSF;
        public Int32 AssistsScoredThisFIN;
        public Int32 AssistsScoredAllSeasons;
        public Int32 AssistsScoredAllPlayoffs;
        public Int32 PIMThisSeason;
        public Int32 PIMThisRegularSeason;
        public Int32 PIMThisPlayoff;
        public Int32 PIMThisQF;
        public Int32 PIMThisSF;
        public Int32 PIMThisFIN;
        public Int32 PIMAllSeasons;
        public Int32 PIMAllPlayoffs;


        /// <summary>
        /// True for any non-empty jersey string, including whitespace-only ones for which
        /// JerseyNumberInt still reads -1.
        /// </summary>
        public bool IsParticipating
        {
            get
            {
                return !string.IsNullOrEmpty(this.playerJerseyNr);
            }
        }

        /// <summary>
        /// Reads -1 when playerJerseyNr is null, blank or not an integer; see ConvertJerseyNumber.
        /// </summary>
        public int JerseyNumberInt
        {
            get
            {
                return ConvertJerseyNumber(this.playerJerseyNr);
            }
        }

        public int AlternativeJerseyNumberInt
        {
            get
            {
                return ConvertJerseyNumber(playerAlternativeJerseyNr);
            }
        }

        public bool isTransferCard;
        public int PShotAttemptsThisGame;
        public int PShotSuccessThisGame;
        public int PShotAttemptsEver;
        public int PShotSuccessEver;

        public int numberOfPenalties;  // sollte immer die ungewichtete anzahl der penalties sein
        public int goalsScoredOnPowerPlay;
        public int goalsScoredWhileShortHanded;
        public int penaltiesMINOR;
        public int penaltiesMAJOR;
        public int penaltiesMISC;
        public int penaltiesGAMI;
        public int penaltiesMATCH;
        public bool isStartingPlayer;
        #endregion



        #region persistent properties

	    
	
                    // players
                    public Nullable<Int32> playerid { get; set; }
                    public string lastName { get; set; }
                    public string firstName { get; set; }
                    public string positionAsString { get; set; }
                    public string playerJerseyNr { get; set; }
                    public string playerAlternativeJerseyNr { get; set; }   // Alternativnummer wegen Aufdruck auf TorhüterTrickots
                    public string gameLicenseID { get; set; }
                    public string captain { get; set; }
                    public Nullable<Int32> LineupLine { get; set; }

                    // extra made by our scoresheetprogram
                    public Nullable<int> shotsOnGoal { get; set; }  // this should technically be "shotsTotalIncludingMissedOrBlocked", but we are keeping this to be backwards compatible
                    /// <summary>
                    /// Nullable, and addFaceoff adds to it with lifted arithmetic, so a null value
                    /// stays null after an addition until resetTVvalues (without keepFaceoffs) or
                    /// addFaceoffWithZone assigns a number.
                    /// </summary>
                    public Nullable<int> faceoffOpp { get; set; }
                    public Nullable<int> faceoffSuccess { get; set; }
                    public string lastchange { get; set; }


                    // SERVICES API
                    // ------------
                    // player details from SERVICES WEBSERVICE
                    public string academicTitle { get; set; }
                    public string shootsOrCatches { get; set; }
                    public int weight { get; set; }
                    public int height { get; set; }
                    public string gameLicenseType { get; set; }    // Schiedrichter, Spieler, Mehrfachspieler
                    public DateTime? dateOfBirth { get; set; }
                    public string phoneNumber { get; set; }
                    public string emailAddress { get; set; }
                    public string jobDescription { get; set; }
                    public string college { get; set; }
                    public string secondaryGameLicenseID { get; set; }
                    public string gameOfficialID { get; set; }
                    public int gender { get; set; }
                    public DateTime registerDate { get; set; }
                    public string addressZipcode { get; set; }
                    public string addressCity { get; set; }
                    public string addressStreet { get; set; }
                    public int addressNationID { get; set; }
                    public string specialPermission { get; set; }
                    public bool document1Exists { get; set; }
                    public bool document2Exists { get; set; }
                    public int organiceLightPlayerID { get; set; }
                    public string playerNationOlympic1 { get; set; }
                    public string playerNationOlympic2 { get; set; }
                    public DateTime assignmentStartDate { get; set; }
                    public DateTime assignmentEndDate { get; set; }
                    public int streakHotGoalDuration { get; set; }
                    public int streakHotGoalGoals { get; set; }
                    public DateTime streakHotGoalSince { get; set; }
                    public int streakHotPointsDuration { get; set; }
                    public int streakHotPointsPoints { get; set; }
                    public DateTime streakHotPointsSince { get; set; }
                    public int streakColdGoalDuration { get; set; }
                    public DateTime streakColdGoalSince { get; set; }
                    public int streakColdPointsDuration { get; set; }
                    public DateTime streakColdPointsSince { get; set; }
                    public int streakHotBadBoyDuration { get; set; }
                    public int streakHotBadBoyPIM { get; set; }
                    public DateTime streakHotBadBoySince { get; set; }
                    public int streakColdBadBoyDuration { get; set; }
                    public DateTime streakColdBadBoySince { get; set; }
                    public bool isTeamBestGoalScorer { get; set; }
                    public bool isTeamBestPointScorer { get; set; }
                    public bool isTeamBestAssistScorer { get; set; }
                    public bool isTeamBestBadBoy { get; set; }
                    public decimal federationPointValue { get; set; }




        // players 'natural stats' ie. it's identical, regardless of the season. replaying games doesn't alter data
        public int plusMinus{ get; set; }
        public int shotsTotalIncludingMissedOrBlocked{ get; set; }
        public int playingTime{ get; set; }
        public int shifts{ get; set; }
        public int shotsAgainst{ get; set; }
        public int goalsAgainst{ get; set; }
        public int takeAways{ get; set; }
        public int giveAways{ get; set; }

        public int gamesPlayed { get; set; }
        public int penaltyMinutes { get; set; }
        public int gamesWon { get; set; }
        public int gamesTied { get; set; }
        public int gamesLost { get; set; }
        public int goalsScored { get; set; }
        public int points { get; set; }
        public int assists { get; set; }

        public int goalsScoredNetArea1 { get; set; }
        public int goalsScoredNetArea2 { get; set; }
        public int goalsScoredNetArea3 { get; set; }
        public int goalsScoredNetArea4 { get; set; }
        public int goalsScoredNetArea5 { get; set; }
        public int goalsScoredNetArea6 { get; set; }
        public int goalsScoredNetArea7 { get; set; }
        public int goalsScoredNetArea8 { get; set; }
        public int goalsScoredNetArea9 { get; set; }
        public int goalsScoredRinkZone0 { get; set; } 
        public int goalsScoredRinkZone1 { get; set; } 
        public int goalsScoredRinkZone2 { get; set; } 
        public int goalsScoredRinkZone3 { get; set; } 
        public int goalsScoredRinkZone4 { get; set; } 
        public int goalsScoredRinkZone5 { get; set; } 
        public int goalsScoredRinkZone6 { get; set; } 
        public int goalsScoredRinkZone7 { get; set; } 
        public int goalsScoredRinkZone8 { get; set; } 
        public int goalsScoredRinkZone9 { get; set; } 
        public double averageScoringDistance { get; set; }

        public int faceoffOppDefensiveZone{ get; set; }
        public int faceoffOppNeutralZone{ get; set; }
        public int faceoffOppOffensiveZone{ get; set; }
        public int faceoffSucDefensiveZone{ get; set; }
        public int faceoffSucNeutralZone{ get; set; }
        public int faceoffSucOffensiveZone{ get; set; }

        public int shotsSlap { get; set; }
        public int shotsSnap{ get; set; }
        public int shotsTipped{ get; set; }
        public int shotsWrist{ get; set; }
        public int shotsSavedByGK{ get; set; }
        public int shotsBlockedAsDefender{ get; set; }
        public int shotsMissed{ get; set; }
        public int shotsBlockedByDefender{ get; set; }
        public int hitsClean{ get; set; }
        public int hitsPenalty { get; set; }
        public int hitsTaken { get; set; }
        
        public int goalsScoredSlap { get; set; }
        public int goalsScoredSnap { get; set; }
        public int goalsScoredWrist { get; set; }
        public int goalsScoredTipped { get; set; }
        public int takeawaysDefensiveZone { get; set; }
        public int takeawaysNeutralZone { get; set; }
        public int takeawaysOffensiveZone { get; set; }
        public int giveawaysDefensiveZone { get; set; }
        public int giveawaysNeutralZone { get; set; }
        public int giveawaysOffensiveZone { get; set; }
        
        public int playedAsGK { get; set; }
        public int playedAsPrimaryGK { get; set; }
        public int goalsReceivedNetArea1 { get; set; }
        public int goalsReceivedNetArea2 { get; set; }
        public int goalsReceivedNetArea3 { get; set; }
        public int goalsReceivedNetArea4 { get; set; }
        public int goalsReceivedNetArea5 { get; set; }
        public int goalsReceivedNetArea6 { get; set; }
        public int goalsReceivedNetArea7 { get; set; }
        public int goalsReceivedNetArea8 { get; set; }
        public int goalsReceivedNetArea9 { get; set; }
        public int goalsReceivedRinkZone0 { get; set; }
        public int goalsReceivedRinkZone1 { get; set; }
        public int goalsReceivedRinkZone2 { get; set; }
        public int goalsReceivedRinkZone3 { get; set; }
        public int goalsReceivedRinkZone4 { get; set; }
        public int goalsReceivedRinkZone5 { get; set; }
        public int goalsReceivedRinkZone6 { get; set; }
        public int goalsReceivedRinkZone7 { get; set; }
        public int goalsReceivedRinkZone8 { get; set; }
        public int goalsReceivedRinkZone9 { get; set; }

        public int votingFirstStar { get; set; }
        public int votingSecondStar { get; set; }
        public int votingThirdStar { get; set; }

        public double goalAgainstAverage { get; set; }
        #endregion

        #region public methods
        /// <summary>
        /// Zeroes the counters that the add methods feed, so events can be replayed from scratch.
        /// penaltyMinutes, numberOfPenalties, points and shotsOnGoal are left as they are. points
        /// is rebuilt on the next goal in addShot or the next addAssist, and shotsOnGoal on the
        /// next addShot call.
        /// </summary>
        public void resetTVvalues( bool keepFaceoffs = false)
        {
            this.shotsMissed = 0;
            this.shotsBlockedByDefender = 0;
            this.shotsSavedByGK = 0;
            this.shotsTotalIncludingMissedOrBlocked = 0;
            this.goalsScored = 0;
            this.assists = 0;
            // Pass keepFaceoffs when faceoff totals come from elsewhere; the totals and the zone
            // fields that addFaceoffWithZone rebuilds them from are then kept.
            if (!keepFaceoffs) {
                this.faceoffOpp = 0;
                this.faceoffSuccess = 0;
                this.faceoffOppDefensiveZone = 0;
                this.faceoffOppNeutralZone = 0;
                this.faceoffOppOffensiveZone = 0;
                this.faceoffSucDefensiveZone = 0;
                this.faceoffSucNeutralZone = 0;
                this.faceoffSucOffensiveZone = 0;
            }
            this.hitsClean = 0;
            this.hitsTaken = 0;
            this.hitsPenalty = 0;
            this.shotsBlockedAsDefender = 0;
        } 


        // tvstats
        public void addShot(int subtype)
        {

            // Subtype 0 is a miss, 1 a save, 2 a shot blocked by a defender and 3 a goal. Any
            // other value counts nothing but still refreshes shotsOnGoal below.
            switch (subtype)
            { 
                case 0:
                    shotsMissed++;
                    break;
                case 1:
                    shotsSavedByGK++;
                    break;
                case 2:
                    shotsBlockedByDefender++;
                    break;
                case 3:
                    goalsScored++;
                    points = assists + goalsScored;
                    break;
            }

            // Only saves and goals count as shots on goal; misses and blocked shots don't.
            // Example: two saves and then a goal give 2 + 1 = 3.
            shotsOnGoal  = shotsSavedByGK + goalsScored;
        }

        /// <summary>
        /// Adds the minutes to penaltyMinutes and counts one penalty whatever its length, so a 2
        /// and a 5 minute penalty give 7 minutes and 2 penalties. The per-type counters such as
        /// penaltiesMINOR are not changed here.
        /// </summary>
        public void addPenalty(int minutes)
        {
            // saison
            this.penaltyMinutes += minutes;
            this.numberOfPenalties++;

        }
        // torhüter ticker
        public void addAssist()
        {
            // Example: with 2 goals and 2 assists, another assist makes assists 3 and points 3 + 2
            // = 5.
            assists += 1;
            // Points are rebuilt from assists and goals on every assist and on every goal in addShot.
            points = assists+goalsScored;
        }


        // torhüter ticker "ohne" position...
        public void addFaceoff(bool gewonnen)
        {

            // Only the totals change and the zone fields stay as they were. Both totals are
            // nullable, so a null total stays null after the addition.
            faceoffOpp = faceoffOpp + 1;
            if (gewonnen) faceoffSuccess = faceoffSuccess + 1;

        }

        // faceoffs mit zone (TIMv2)
        public void addFaceoffWithZone(int zone, bool gewonnen)
        {
            // Zone 0 is defensive, 1 neutral and 2 offensive, and other values add nothing. The
            // totals are then rebuilt from the zone fields, which replaces any counts addFaceoff
            // had added. Example: a won defensive and a lost neutral faceoff give faceoffOpp 2 and
            // faceoffSuccess 1.
            switch (zone)
            { 
                case 0:
                faceoffOppDefensiveZone = faceoffOppDefensiveZone + 1;
                if (gewonnen) faceoffSucDefensiveZone = faceoffSucDefensiveZone + 1;
                break;
                case 1:
                faceoffOppNeutralZone = faceoffOppNeutralZone + 1;
                if (gewonnen) faceoffSucNeutralZone = faceoffSucNeutralZone + 1;

                break;
                case 2:
                faceoffOppOffensiveZone = faceoffOppOffensiveZone + 1;
                if (gewonnen) faceoffSucOffensiveZone = faceoffSucOffensiveZone + 1;
                break;
                default:
                    break;
            }
            // totals
            faceoffOpp = faceoffOppDefensiveZone + faceoffOppNeutralZone + faceoffOppOffensiveZone;
            faceoffSuccess = faceoffSucDefensiveZone + faceoffSucNeutralZone + faceoffSucOffensiveZone;
        }


        public void addHit()
        {
            hitsClean++;
        }
        public void addHitTaken()
        {
            hitsTaken++;
        }
        public void addBlockedAsDefender()
        {
            shotsBlockedAsDefender++;
        }
        #endregion



        /// <summary>
        /// Orders by jersey string with culture-sensitive string comparison, not by number, so "10"
        /// comes before "9". A null jersey sorts before any other. An argument that is not a
        /// clsSinglePlayer is compared as if its jersey were null.
        /// </summary>
        public int CompareTo(object obj)
        {
            var tmp = obj as clsSinglePlayer;
           return string.Compare(this.playerJerseyNr, tmp == null ? null : tmp.playerJerseyNr);
        }

      
        /// <summary>
        /// Stores all arguments as passed, nulls included, except line, which is parsed into
        /// LineupLine.
        /// </summary>
        public clsSinglePlayer(Nullable<Int32> id, string jerseynr, string lastname, string firstname, string captain, string position, string line)
        {
            this.playerid = id;
            this.playerJerseyNr = jerseynr;
            this.lastName = lastname;
            this.firstName = firstname;
            this.captain = captain;
            this.positionAsString = position;			
   			// TryParse writes 0 when it fails, so a null or non-numeric line ends as LineupLine 0,
   			// not 1.
   			int x = 1;
			Int32.TryParse(line,out x);
			this.LineupLine = x;

        }

        public clsSinglePlayer()
        {

        }

            public string playerdata
        {
            get
            {
                try
                {
                // Only the name padding is clamped at zero. A trimmed position over 3 characters,
                // a captain over 1 or a jersey over 3 gives a negative count, so new string throws
                // and the getter returns an empty string. A null name, captain, position or jersey
                // ends the same way.
                int positionlength = 3-this.positionAsString.Trim().Length;
                int lastFirstlength = 31-(this.lastName.Length+1+this.firstName.Length);
                if (lastFirstlength<0) lastFirstlength=0;
                int captainlength = 1-this.captain.Length;
                int jlength = 3-this.playerJerseyNr.ToString().Length;

                return this.playerJerseyNr.ToString()+(new string(' ',jlength))+this.lastName+" "+this.firstName+(new string(' ',lastFirstlength))+this.captain+" "+(new string (' ',captainlength))+ this.positionAsString.Trim() +(new string(' ',positionlength))+ this.LineupLine.ToString();
                }
                catch (Exception)
                {
                    return "";
                }
            }
            set{}
        }

        /// <summary>
        /// Percentage of shots against that did not become goals, or 0 when there were no shots. It
        /// is computed in double: 30 shots and 3 goals give 100 - 300 / 30 = 90, and 3 shots with 1
        /// goal give about 66.67.
        /// </summary>
        public double savePercentage
        {
            get{
                if (this.shotsAgainst == 0) return 0.0f;
                else return 100 - (double)this.goalsAgainst * 100 / this.shotsAgainst;
            }
            set { }
        }

        /// <summary>
        /// Returns -1 for null, empty, whitespace-only or non-integer text. int.TryParse accepts
        /// surrounding whitespace and leading zeros, so " 07" gives 7.
        /// </summary>
        public static int ConvertJerseyNumber(string jerseyNumber)
        {
            if (string.IsNullOrWhiteSpace(jerseyNumber)) return -1;

            var result = 0;
            if (int.TryParse(jerseyNumber, out result)) return result;
            return -1;
        }
     
    }
}
