/*
 * Models one game report as plain data objects. A per-player record holds identity fields and many
 * statistic counters, and its add methods keep derived totals such as points, shots on goal and
 * faceoff totals in step with the counters they raise. Goal, penalty, signature and position
 * classes carry the report's events under data contract attributes, so only members marked as data
 * members are serialized. The penalty class works out when a penalty ends, and the puck-position
 * class turns one zone stay into a fixed text line for display. Jersey strings are turned into
 * integers by a static helper, which maps some letter codes to negative numbers.
 */
using System;
using System.Linq;
using System.Runtime.Serialization;


namespace e_grep.Gamereport
{
	#region Single Player
	
      /// <summary>
      /// Holds one player's identity, lineup data and statistic counters. Instances sort by their
      /// jersey string through CompareTo.
      /// </summary>
      public class clsSinglePlayer : IComparable
      {
            #region Properties
            public int? playerid { get; set; }

            public string lastName { get; set; }

            public string firstName { get; set; }
            public string middleName { get; set; }


            public string positionAsString { get; set; }

            public string playerJerseyNr { get; set; } // Trikotnummer )
            /// <summary>
            /// Any non-empty jersey string counts as participating, including letter codes such as
            /// "TO".
            /// </summary>
            public bool IsParticipating { get => !string.IsNullOrEmpty(playerJerseyNr); }
            /// <summary>
            /// Recomputed on every read from the jersey string, for example "17" gives 17 and an
            /// empty or null string gives -1.
            /// </summary>
            public int JerseyNumberInt { get => ConvertJerseyNumber(playerJerseyNr); }

            public string playerAlternativeJerseyNr { get; set; }
            public int AlternativeJerseyNumberInt { get => ConvertJerseyNumber(playerAlternativeJerseyNr); }


            public string gameLicenseID { get; set; }

            public string captain { get; set; }
            public int? LineupLine { get; set; }

            public int? shotsOnGoal { get; set; }
            public int? faceoffOpp { get; set; } //Körungen Spieler
            public int? faceoffSuccess { get; set; } //Körungen Spieler

            public string lastchange { get; set; } //Zeitpunkt der letzten Änderung

            public string academicTitle { get; set; }


            public string shootsOrCatches { get; set; }

            public int weight { get; set; }

            public int height { get; set; }


            public Nullable<DateTime> dateOfBirth { get; set; }

            public string phoneNumber { get; set; }
            public string emailAddress { get; set; }
            public string gameLicenseType { get; set; }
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

            public System.DateTime assignmentStartDate { get; set; }

            public System.DateTime assignmentEndDate { get; set; }
            public int streakHotGoalDuration { get; set; }
            public int streakHotGoalGoals { get; set; }
            public System.DateTime streakHotGoalSince { get; set; }
            public int streakHotPointsDuration { get; set; }
            public int streakHotPointsPoints { get; set; }
            public System.DateTime streakHotPointsSince { get; set; }
            public int streakColdGoalDuration { get; set; }
            public System.DateTime streakColdGoalSince { get; set; }
            public int streakColdPointsDuration { get; set; }
            public System.DateTime streakColdPointsSince { get; set; }
            public int streakHotBadBoyDuration { get; set; }
            public int streakHotBadBoyPIM { get; set; }
            public System.DateTime streakHotBadBoySince { get; set; }
            public int streakColdBadBoyDuration { get; set; }
            public System.DateTime streakColdBadBoySince { get; set; }
            public bool isTeamBestGoalScorer { get; set; }
            public bool isTeamBestPointScorer { get; set; }
            public bool isTeamBestAssistScorer { get; set; }
            public bool isTeamBestBadBoy { get; set; }
            public decimal federationPointValue { get; set; }
            public bool isTransferCard;

            public int plusMinus { get; set; }

            public int shotsTotalIncludingMissedOrBlocked { get; set; }
            public int playingTime { get; set; }
            public int shifts { get; set; }
            public int shotsAgainst { get; set; }
            public int goalsAgainst { get; set; }
            public int takeAways { get; set; }
            public int giveAways { get; set; }
            public int gamesPlayed { get; set; }
            public int penaltyMinutes { get; set; }
            public int gamesWon { get; set; }
            public int gamesTied { get; set; }
            public int gamesLost { get; set; }

            /// <summary>
            /// These season, playoff and all-time tallies are public fields that no method here
            /// reads or writes.
            /// </summary>
            public int GamesPlayedThisSeason;
            public int GamesPlayedThisRegularSeason;
            public int GamesPlayedThisPlayoff;
            public int GamesPlayedThisQF;
            public int GamesPlayedThisSF;
            public int GamesPlayedThisFIN;
            public int GamesPlayedAllSeasons;
            public int GamesPlayedAllPlayoffs;
            public int PIMThisSeason;
            public int PIMThisRegularSeason;
            public int PIMThisPlayoff;
            public int PIMThisQF;
            public int PIMThisSF;
            public int PIMThisFIN;
            public int PIMAllSeasons;
            public int PIMAllPlayoffs;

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

            public int faceoffOppDefensiveZone { get; set; }
            public int faceoffOppNeutralZone { get; set; }
            public int faceoffOppOffensiveZone { get; set; }
            public int faceoffSucDefensiveZone { get; set; }
            public int faceoffSucNeutralZone { get; set; }
            public int faceoffSucOffensiveZone { get; set; }
            public int shotsSlap { get; set; }
            public int shotsSnap { get; set; }
            public int shotsTipped { get; set; }
            public int shotsWrist { get; set; }
            public int shotsSavedByGK { get; set; }
            public int shotsBlockedAsDefender { get; set; }
            public int shotsMissed { get; set; }
            public int shotsBlockedByDefender { get; set; }
            public int hitsClean { get; set; }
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
            public bool isStartingPlayer;
            #endregion

            public int GoalsScoredThisSeason;
            public int GoalsScoredThisRegularSeason;
            public int GoalsScoredThisPlayoff;
            public int GoalsScoredThisQF;
            public int GoalsScoredThisSF;
            public int GoalsScoredThisFIN;
            public int GoalsScoredAllSeasons;
            public int GoalsScoredAllPlayoffs;
            public int AssistsScoredThisSeason;
            public int AssistsScoredThisRegularSeason;
            public int AssistsScoredThisPlayoff;
            public int AssistsScoredThisQF;
            public int AssistsScoredThisSF;
            public int AssistsScoredThisFIN;
            public int AssistsScoredAllSeasons;
            public int AssistsScoredAllPlayoffs;

            /// <summary>
            /// Kept apart from shotsOnGoal, which addShot overwrites on every call.
            /// </summary>
            public Nullable<int> sogOnGameReport;

            public bool isHomeTeam;


            public int PShotAttemptsThisGame;
            public int PShotSuccessThisGame;
            public int PShotAttemptsEver;
            public int PShotSuccessEver;



            /// <summary>
            /// Counts calls to addPenalty, not minutes, so two penalties of 2 and 5 minutes give 2
            /// here and 7 in penaltyMinutes.
            /// </summary>
            public int numberOfPenalties;

            public int goalsScoredOnPowerPlay;
            public int goalsScoredWhileShortHanded;

            /// <summary>
            /// None of the methods here raise these counters by penalty type; addPenalty only
            /// touches penaltyMinutes and numberOfPenalties.
            /// </summary>
            public int penaltiesMINOR;
            public int penaltiesMAJOR;
            public int penaltiesMISC;
            public int penaltiesGAMI;
            public int penaltiesMATCH;
            public string extra1;
            public string extra2;

            /// <summary>
            /// The line text is parsed into LineupLine; all other arguments are stored as given.
            /// </summary>
            public clsSinglePlayer(int? id, string jerseynr, string lastname, string firstname, string captain, string position, string line)
            {
                  playerid = id;
                  playerJerseyNr = jerseynr;
                  lastName = lastname;
                  firstName = firstname;
                  this.captain = captain;
                  positionAsString = position;


                  // int.TryParse writes 0 to its out value when parsing fails, so the 1 set here
                  // never survives: "2" gives 2, while "x", "" or null give 0.
                  int i = 1;
                  int.TryParse(line, out i);
                  LineupLine = i;
            }
            /// <summary>
            /// Leaves every field at its default, so strings and nullable counters start as null;
            /// playerdata then returns "" and the faceoff totals stay null until reset.
            /// </summary>
            public clsSinglePlayer()
            {

            }


            /// <summary>
            /// Only the per-game counters listed here are reset. Penalties, points and shotsOnGoal
            /// keep their values.
            /// </summary>
            public void resetTVvalues(bool keepFaceoffs = false)
            {
                  // shotsOnGoal and points are not recomputed here, so they keep their last values
                  // until the next addShot or addAssist rebuilds them from the zeroed counters.
                  shotsMissed = 0;
                  shotsBlockedByDefender = 0;
                  shotsSavedByGK = 0;
                  shotsTotalIncludingMissedOrBlocked = 0;
                  goalsScored = 0;
                  assists = 0;
                  // With keepFaceoffs true, both the totals and all six zone counters survive, so
                  // later addFaceoffWithZone calls keep adding onto them.
                  if (!keepFaceoffs)
                  {
                        faceoffOpp = 0;
                        faceoffSuccess = 0;
                        faceoffOppDefensiveZone = 0;
                        faceoffOppNeutralZone = 0;
                        faceoffOppOffensiveZone = 0;
                        faceoffSucDefensiveZone = 0;
                        faceoffSucNeutralZone = 0;
                        faceoffSucOffensiveZone = 0;
                  }
                  hitsClean = 0;
                  hitsTaken = 0;
                  hitsPenalty = 0;
                  shotsBlockedAsDefender = 0;
            }

            public void addShot(int subtype)
            {

                  // Subtype 0 is a missed shot, 1 a shot saved by the goalkeeper, 2 a shot blocked
                  // by a defender and 3 a goal. Any other value changes no counter but still
                  // recomputes shotsOnGoal below. shotsTotalIncludingMissedOrBlocked is not raised
                  // by any case.
                  switch (subtype)
                  {
                        case 0:
                              shotsMissed += 1;
                              break;
                        case 1:
                              shotsSavedByGK += 1;
                              break;
                        case 2:
                              shotsBlockedByDefender += 1;
                              break;
                        case 3:
                              goalsScored += 1;
                              points = assists + goalsScored;
                              break;
                        default:
                              //nix
                              break;
                  }

                  // Only saved shots and goals count, so 4 saves, 2 goals and 3 misses give 6. The
                  // value is rebuilt from the counters each time, so whatever was stored before is
                  // replaced.
                  shotsOnGoal = (shotsSavedByGK + goalsScored);
            }

            public void addPenalty(int minutes)
            {
                  // The minutes are added as given, with no check on sign or size.
                  penaltyMinutes += minutes;
                  numberOfPenalties++;
            }

            public void addAssist()
            {
                  assists += 1;
                  // Points are rebuilt from assists plus goals, here and for a goal in addShot.
                  points = assists + goalsScored;
            }

            public void addFaceoff(bool gewonnen)
            {
                  // faceoffOpp and faceoffSuccess are nullable, and lifted arithmetic leaves a
                  // null operand null, so on a player made with the parameterless constructor
                  // these stay null until resetTVvalues sets them to 0.
                  faceoffOpp = faceoffOpp + 1;
                  if (gewonnen) faceoffSuccess += 1;
            }

            public void addFaceoffWithZone(int zone, bool gewonnen)
            {

                  // Zone 0 is defensive, 1 neutral and 2 offensive; any other value changes no
                  // zone counter, though the totals below are still rebuilt.
                  switch (zone)
                  {
                        case 0: // defensive
                              faceoffOppDefensiveZone += 1;
                              if (gewonnen) faceoffSucDefensiveZone += 1;
                              break;
                        case 1: // neutral
                              faceoffOppNeutralZone += 1;
                              if (gewonnen) faceoffSucNeutralZone += 1;
                              break;
                        case 2: // offensive
                              faceoffOppOffensiveZone += 1;
                              if (gewonnen) faceoffSucOffensiveZone += 1;
                              break;

                  }
                  // The totals are overwritten from the zone sums, which throws away counts added
                  // by addFaceoff. For example, two addFaceoff calls followed by one defensive win
                  // here leave faceoffOpp at 1 and faceoffSuccess at 1.
                  faceoffOpp = faceoffOppDefensiveZone + faceoffOppNeutralZone + faceoffOppOffensiveZone;
                  faceoffSuccess = faceoffSucDefensiveZone + faceoffSucNeutralZone + faceoffSucOffensiveZone;


            }

            /// <summary>
            /// Only clean hits are counted here; hitsPenalty is raised by no method shown.
            /// </summary>
            public void addHit()
            {
                  hitsClean += 1;
            }

            public void addHitTaken()
            {
                  hitsTaken += 1;
            }

            public void addBlockedAsDefender()
            {
                  shotsBlockedAsDefender += 1;
            }

            /// <summary>
            /// A non-player argument becomes null through the as cast, and string.Compare ranks
            /// null before any string, so this player then sorts after it. The comparison is on
            /// strings and culture-aware, so "10" sorts before "9".
            /// </summary>
            public int CompareTo(object obj)
            {
                  clsSinglePlayer player = obj as clsSinglePlayer;
                  return string.Compare(playerJerseyNr, player?.playerJerseyNr);
            }

            /// <summary>
            /// Builds one fixed-width roster line: the jersey padded to 3 characters, then "last
            /// first" padded to 31, then the captain mark padded to 1 plus a space, then the
            /// trimmed position padded to 3, then the lineup line.
            /// </summary>
            public string playerdata
            {
                  get
                  {
                        try
                        {
                              // Only the name gap is clamped at zero. A position longer than 3, a
                              // captain mark longer than 1 or a jersey longer than 3 gives a
                              // negative count, and new string then throws
                              // ArgumentOutOfRangeException, which is caught below and returns "".
                              // A null name, captain, position or jersey throws
                              // NullReferenceException and ends the same way.
                              int numberOfBlanksPosition = 3 - positionAsString.Trim().Length;
                              int numberOfBlanksName = 31 - (lastName.Length + 1 + firstName.Length);
                              if (numberOfBlanksName < 0) numberOfBlanksName = 0;
                              int numberOfBlanksCaptain = 1 - captain.Length;
                              int numberOfBlanksJerseynumber = 3 - playerJerseyNr.ToString().Length;


                              return playerJerseyNr.ToString() + new string(' ', numberOfBlanksJerseynumber) +
                                        lastName + " " +
                                        firstName + new string(' ', numberOfBlanksName) +
                                        captain + " " + new string(' ', numberOfBlanksCaptain) +
                                        positionAsString.Trim() + new string(' ', numberOfBlanksPosition) + LineupLine.ToString();
                        }
                        catch (Exception)
                        {
                              return "";
                        }

                  }
                  // The setter discards the value, so the text is always derived from the other
                  // fields.
                  set { }
            }
            public double savePercentage
            {
                  get
                  {
                        if (shotsAgainst == 0) return 0;
                        // The arithmetic is done in integers before the result becomes a double,
                        // so 3 goals on 40 shots gives 300/40 = 7 and then 93, not 92.5. With no
                        // shots against, the result is 0.
                        return 100 - ((goalsAgainst * 100) / shotsAgainst);
                  }
                  set { }
            }



            /// <summary>
            /// Maps a jersey string to an integer: blank or null gives -1, the exact codes "TO",
            /// "HC", "AC" and "TM" give -2 to -5, and any other string starting with "T" uses only
            /// its second character, so "T3" gives -13, "T12" gives -11 and "T" or "TX" gives -1.
            /// The exact codes are checked first, so "TO" never reaches the prefix rule.
            /// </summary>
            public static int ConvertJerseyNumber(string jerseyNumber)
            {
                  if (string.IsNullOrWhiteSpace(jerseyNumber)) return -1;
                  if (jerseyNumber == "TO")
                        return -2;
                  if (jerseyNumber == "HC")
                        return -3;
                  if (jerseyNumber == "AC")
                        return -4;
                  if (jerseyNumber == "TM")
                        return -5;
                  if (jerseyNumber.StartsWith("T"))
                  {
                        if (jerseyNumber.Length >= 2 && int.TryParse(jerseyNumber.Substring(1, 1), out int teamOfficialNr))
                              return -10 - teamOfficialNr;
                        else
                              return -1;
                  }
                  // int.TryParse allows surrounding whitespace and a sign, so " 7" gives 7; any
                  // text that does not parse gives -1.
                  if (int.TryParse(jerseyNumber, out int jerseyNrInt))
                        return jerseyNrInt;

                  return -1;
            }
      }
      #endregion

      /// <summary>
      /// One goal event. Only the fields marked as data members take part in data contract
      /// serialization, and goals sort by gametime.
      /// </summary>
      [Serializable]
	[DataContract]
	public class clsGoal : IComparable<clsGoal>
	{
            /// <summary>
            /// gametime, scoredBy and assist2By start at -1 and scoredByHomeTeam starts true. The
            /// pp and np player fields are not set here, so they stay 0.
            /// </summary>
            public clsGoal()
            {
                  id = 0;

                  goalnr = 0;
                  gametime = -1;
                  scoredBy = -1;
                  assistBy = 1;
                  assist2By = -1;
                  isEmptyNet = false;
                  isPShot = false;
                  gameStrength = 0;
                  isGWG = false;
                  isGTG = false;
                  isOwnGoal = false;
                  scoredByHomeTeam = true;
            }

		[DataMemberAttribute]
		public int id;

		[DataMemberAttribute]
		public int goalnr;

		/// <summary>
		/// Gibt die Spielzeit in Sekunden an.
		/// </summary>
		[DataMemberAttribute]
		public int gametime;

		/// <summary>
		/// Gibt die Nummer des Spielers an, der das Tor geschossen hat.
		/// </summary>
		[DataMemberAttribute]
		public int scoredBy;

		/// <summary>
		/// Gibt die Nummer des Spielers an, der das Tor vorbereitet hat.
		/// </summary>
		[DataMemberAttribute]
		public int assistBy;

		/// <summary>
		/// Gibt die Rückennummer des zweiten Assistgebers an.
		/// </summary>
		[DataMemberAttribute]
		public int assist2By;

		/// <summary>
		/// Gibt an, ob das entsprechende Tor in das leere Tor des Gegners erzielt wurde.
		/// </summary>
		[DataMemberAttribute]
		public bool isEmptyNet;

		/// <summary>
		/// Gibt an, ob das Tor auf ein Penalty Shootout zurück zu führen ist oder nicht.
		/// </summary>
		[DataMemberAttribute]
		public bool isPShot;

		[DataMemberAttribute]
		public int gameStrength;

		/// <summary>
		/// Stellt den finalen Siegtreffer dar.
		/// </summary>
		[DataMemberAttribute]
		public bool isGWG;

		[DataMemberAttribute]
		public bool isGTG;

		[DataMemberAttribute]
		public bool isOwnGoal;

		[DataMemberAttribute]
		public bool scoredByHomeTeam;


		/// <summary>
		/// Gibt die Nummer des Spielers von Feld 1 des Überzahlteams an.
		/// </summary>
		[DataMemberAttribute]
		public int pp1;

		/// <summary>
		/// Gibt die Nummer des Spielers von Feld 2 des Überzahlteams an.
		/// </summary>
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

		/// <summary>
		/// Gibt die Nummer des Spielers von Feld 2 des Unterzahlteams an.
		/// </summary>
		[DataMemberAttribute]
		public int np2;

		/// <summary>
		/// Gibt die Nummer des Spielers von Feld 3 des Unterzahlteams an.
		/// </summary>
		[DataMemberAttribute]
		public int np3;

		/// <summary>
		/// Gibt die Nummer des Spielers von Feld 4 des Unterzahlteams an.
		/// </summary>
		[DataMemberAttribute]
		public int np4;

		/// <summary>
		/// Gibt die Nummer des Spielers von Feld 5 des Unterzahlteams an.
		/// </summary>
		[DataMemberAttribute]
		public int np5;

		/// <summary>
		/// Gibt die Nummer des Spielers von Feld 6 des Unterzahlteams an.
		/// </summary>
		[DataMemberAttribute]
		public int np6;

		[DataMemberAttribute]
		public int GoalNetAreaAsForward;

		[DataMemberAttribute]
		public int scoringZoneSeenFromGK;

		/// <summary>
		/// Gibt einen benutzerspezifischen Zeichenfolgenwert an.
		/// </summary>
		[DataMemberAttribute]
		public string extra1;

		/// <summary>
		/// Gibt einen benutzerspezifischen Zeichenfolgenwert an.
		/// </summary>
		[DataMemberAttribute]
		public string extra2;

		[DataMemberAttribute]
		public int playByPlayActionID;

		[DataMemberAttribute]
		public int shottype;


		/// <summary>
		/// Gibt die Schussentfernung an.
		/// </summary>
		[DataMemberAttribute]
		public double scoringDistance;

		/// <summary>
		/// Gibt den Spielstand an.
		/// </summary>
		[DataMemberAttribute]
		public string newScore;

		[DataMemberAttribute]
		public DateTime timestamp;

		/// <summary>
		/// Prints whole minutes and remaining seconds as two digits each with no separator, so 754
		/// seconds gives "1234"; at 100 minutes or more the minutes grow to three digits. The unset
		/// value -1 gives "00-01", because -1 / 60 is 0 and -1 % 60 is -1.
		/// </summary>
		public string GameTimeMMSS
		{
			get
			{
				return (this.gametime / 60).ToString("00") + (this.gametime % 60).ToString("00");
			}
		}

		/// <summary>
		/// Compares only gametime, so goals at the same second compare equal. A null argument
		/// throws NullReferenceException.
		/// </summary>
		public int CompareTo(clsGoal other)
		{
			return gametime.CompareTo(other.gametime);
		}
	}

      /// <summary>
      /// Gibt eine penalty und die beteiligten Spieler im Gamereport an.
      /// </summary>
      [Serializable]
	[DataContract]
	public class clsPenalty
	{
            /// <summary>
            /// penaltyType starts as "" rather than null, so the Contains checks in GetAutoEndTime
            /// work on a new instance. The times start at -1 and influencesGS starts true.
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

		[DataMemberAttribute]
		public int id;

		/// <summary>
		/// Minutes are derived from penaltyLengthSeconds by integer division: 90 seconds reads as
		/// 1, and setting 2 stores 120. Both this property and penaltyLengthSeconds are data
		/// members, so both show up in serialized form.
		/// </summary>
		[DataMemberAttribute]
		public int pim
		{
			get { return this.penaltyLengthSeconds / 60; }
			set { this.penaltyLengthSeconds = value * 60; }
		}

		/// <summary>
		/// Gibt die Nummer des Spielers an, dem die penalty zugewiesen wurde.
		/// </summary>
		[DataMemberAttribute]
		public int offender;

		/// <summary>
		/// Gibt die Nummer des Spielers an, der die penaltyzeit absitzt.
		/// </summary>
		[DataMemberAttribute]
		public int servedBy;

		/// <summary>
		/// Gibt an, von welchem Team die entsprechende penalty begangen wurde.
		/// </summary>
		[DataMemberAttribute]
		public bool isHomeTeam;

		/// <summary>
		/// Ruft die Spielzeit in Sekunden ab.
		/// </summary>
		[DataMemberAttribute]
		public int gametime;

		[DataMemberAttribute]
		public int starttime;

		[DataMemberAttribute]
		public int endtime;

		/// <summary>
		/// type of penalty
		/// </summary>
		[DataMemberAttribute]
		public string penaltyType;

            [DataMemberAttribute]
            public int penaltyLengthSeconds;

            [DataMemberAttribute]
            public int calcStartTime;

            [DataMemberAttribute]
            public int calcEndTime;

            /// <summary>
            /// Works out when a penalty ends, never past maximumGametime.
            /// </summary>
            public GameTime GetAutoEndTime(GameTime maximumGametime)
            {
                  // A stored endtime above 0 wins outright, so the default -1 and also 0 fall
                  // through to the rules below.
                  if (endtime > 0) return GameTime.FromSeconds(endtime);
                  // The substring checks are case-sensitive. A penalty type containing "GA-MI",
                  // "GAMI" or "MATCH" runs to the end of the game, whatever its length. A null
                  // penaltyType throws here.
                  if (penaltyType.Contains("GA-MI") || penaltyType.Contains("GAMI") || penaltyType.Contains("MATCH"))
                  {
                        return maximumGametime;
                  }
                  // For example, start 1000 and length 120 end at 1120, capped at maximumGametime.
                  // With the default start of -1, a 120-second penalty ends at 119.
                  int i = starttime + penaltyLengthSeconds;
                  if ((GameTime)i > maximumGametime) i = (int)maximumGametime;
                  return GameTime.FromSeconds(i);
            }

            /// <summary>
            /// Event element identifying the corresponding Penaltyaction in the overall eventlist
            /// </summary>
            [DataMemberAttribute]
            public int playByPlayActionID;

		/// <summary>
		/// This field and the flags and values below have no DataMember attribute, so data contract
		/// serialization leaves them out and they must be set again after loading.
		/// </summary>
		public bool influencesGS;

		public bool isCoincidentalUp; //nicht im XML, muss von uns errechnet werden

		public bool isCoincidentalDown; //nicht im XML, muss von uns errechnet werden

		public bool hasBeenAdded; //nicht im XML, muss von uns errechnet werden

		public bool isSearchSource; //nicht im XML, muss von uns errechnet werden

		public bool alreadyCountedUp; //nicht im XML, muss von uns errechnet werden

		public bool alreadyCountedDown; //nicht im XML, muss von uns errechnet werden

            /// <summary>
            /// The constructor sets stufe to 0, while kombiTyp and partNr keep their type defaults.
            /// </summary>
            public int stufe;
		public string kombiTyp;

		[DataMemberAttribute]
		public DateTime timestamp;

            public int partNr;

      }
	
	/// <summary>
	/// Carries the report data string alongside five signature strings; it has no logic of its own.
	/// </summary>
	[Serializable]
	[DataContract]
	public class clsSignatureBlock
	{
		[DataMemberAttribute]
		public string data;

		[DataMemberAttribute]
		public string signatureRef1;

		[DataMemberAttribute]
		public string signatureRef2;

		[DataMemberAttribute]
		public string signatureGoffA;

		[DataMemberAttribute]
		public string signatureGoffB;
	}
	
	/// <summary>
	/// Holds a pair of double coordinates.
	/// </summary>
	[Serializable]
	[DataContract]
	public class clsPosition
      {
            public double x { get; set; }
             
            public double y { get; set; }
      }

      /// <summary>
      /// One stay of the puck in a rink zone, timed in milliseconds and shown as a text line by
      /// displayedtype.
      /// </summary>
      [Serializable]
      [DataContract]
	public class clsPuckPosition
	{
            public clsPuckPosition()
            {

            }

		/// <summary>
		/// exitZone starts at -1, meaning no exit is recorded. timeEndMS stays 0, which
		/// displayedtype shows as "--:--".
		/// </summary>
		public clsPuckPosition(int beginTimeMS, bool homeTeamIsLeft, int zoneNr)
		{
			timeBeginMS = beginTimeMS;
			homeTeamPlayedLeft = homeTeamIsLeft;

			zone = zoneNr;
			exitZone = -1;

		}

		[DataMemberAttribute]
		public int durationMS
		{
			// Clamped so that an end before the start, including the unset end of 0, gives 0. The
			// setter ignores its value, so this member is always derived.
			get { return timeEndMS - timeBeginMS < 0 ? 0 : timeEndMS - timeBeginMS; }
			set { }
		}

		[DataMemberAttribute]
		public int id;

		[DataMemberAttribute]
		public int timeBeginMS;

		[DataMemberAttribute]
		public int timeEndMS;

		[DataMemberAttribute]
		public bool homeTeamPlayedLeft;

		[DataMemberAttribute]
		public int zone;

		[DataMemberAttribute]
		public int exitZone;


		[DataMemberAttribute]
		public string displayedtype
		{
			// Zone numbers are fixed to the rink and are read from the home team's side: when home
			// plays left, zone 0 is homeDEF and 2 is homeOFF, and the other way round otherwise.
			// Exit text appears only for the four transitions listed in each branch. For example,
			// a start of 65000, an end of 80000, home playing left, zone 1 and exit 2 give "01:05
			// 01:20 00:15 >LEFT2right> homeNEU>ON ATTACK".
			get
			{
				string exitString = "";
				string beginstring = ms2mmss(timeBeginMS);
				// With no end set, the difference is negative unless the start is also 0, so the
				// duration column shows "--:--" as well.
				string endstring = timeEndMS == 0 ? "--:--" : ms2mmss(timeEndMS);
				string diffstring = timeEndMS - timeBeginMS < 0 ? "--:--" : ms2mmss(timeEndMS - timeBeginMS);
				string besetzung = "";
				string play_direction = "";
				if (this.homeTeamPlayedLeft)
				{
					play_direction = ">LEFT2right>";
					if (this.zone == 0) besetzung = "homeDEF";
					if (this.zone == 1) besetzung = "homeNEU";
					if (this.zone == 2) besetzung = "homeOFF";

					if (this.exitZone == -1) exitString = "";
					if (this.zone == 0 && this.exitZone == 1) exitString = ">NEUTRAL";
					if (this.zone == 0 && this.exitZone == 2) exitString = ">CLEARING";
					if (this.zone == 1 && this.exitZone == 2) exitString = ">ON ATTACK";
					if (this.zone == 1 && this.exitZone == 0) exitString = ">ON DEFENSE";
				}
				else
				{
					play_direction = "<RIGHT2left<";
					if (this.zone == 0) besetzung = "homeOFF";
					if (this.zone == 1) besetzung = "homeNEU";
					if (this.zone == 2) besetzung = "homeDEF";

					if (this.exitZone == -1) exitString = "";
					if (this.zone == 2 && this.exitZone == 1) exitString = ">NEUTRAL";
					if (this.zone == 2 && this.exitZone == 0) exitString = ">CLEARING";
					if (this.zone == 1 && this.exitZone == 0) exitString = ">ON ATTACK";
					if (this.zone == 1 && this.exitZone == 2) exitString = ">ON DEFENSE";
				}

				return beginstring + " " + endstring + " " + diffstring + " " + play_direction + " " + besetzung + exitString;
			}
			set { }
		}

		/// <summary>
		/// Drops the milliseconds and pads minutes and seconds to two digits, so 125500 gives
		/// "02:05". Minutes of 100 or more keep all their digits.
		/// </summary>
		private string ms2mmss(int value)
		{
			value = value / 1000;
			int minutes = (value / 60);
			int seconds = (value % 60);

			string min = minutes.ToString();
			if (minutes < 10) min = "0" + min;

			string sec = seconds.ToString();
			if (seconds < 10) sec = "0" + sec;

			return min + ":" + sec;
		}

	}

}
