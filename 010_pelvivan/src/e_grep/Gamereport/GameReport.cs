/*
 * Models a game report with periods, faceoffs, powerplays and goalkeepers, and derives statistics
 * from its raw events. CompleteGameReport holds the event lists, the two rosters and one clsTeam
 * per side, and its constructor leaves every member non-null.
 * CalculateExtendedValuesFromBaseValues is meant to run once, after the base data is loaded: it
 * turns goalkeeper saves into shots against, sorts goals into per-period counters, reads faceoff
 * counts from roster fields and flags the deciding goal. It adds to counters rather than
 * recomputing them, so a second call counts every goal again. GameOfficialParser turns an
 * official's record into one line of text and back, and GameReportFactory builds a report from an
 * XML string.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Diagnostics.Contracts;
using System.Runtime.Serialization;
using System.Xml.Linq;
using HDCryptTools;
using Newtonsoft.Json;

namespace e_grep.Gamereport
{
    #region Webservice

    /// <summary>
    /// Statistics for one side of a game, serialized as a data contract. Goals, shots on goal and
    /// penalty minutes are kept as per-period counters, and their totals are computed from those
    /// counters when read.
    /// </summary>
    [DataContract, Serializable]
    public class clsTeam
    {
        [DataMember]
        public bool isHomeTeam;
        [DataMember]
        public String teamName;
        [DataMember]
        public String teamShortName;
        [DataMember]
        public String teamNameInternational;
        [DataMember]
        public int? teamid;
        [DataMember]
        public int divisionID;
        [DataMember]
        public String teamSeasonId;
        [DataMember]
        public int goalsPer1;
        [DataMember]
        public int goalsPer2;
        [DataMember]
        public int goalsPer3;
        [DataMember]
        public int goalsPer4;
        [DataMember]
        public int goalsPerOVT;
        [DataMember]
        public int goalsgws;
        private int _goalstotal;
        [DataMember]
        public int shotsOnGoalPer1;
        [DataMember]
        public int shotsOnGoalPer2;
        [DataMember]
        public int shotsOnGoalPer3;
        [DataMember]
        public int shotsOnGoalPer4;
        [DataMember]
        public int shotsOnGoalPerOVT;
        [DataMember]
        public int shotsOnGoalGWS;
        [DataMember]
        public int PowerplaySuccess;
        [DataMember]
        public int PowerPlayOpp;
        [DataMember]
        public int ShorthandedSuccess;
        [DataMember]
        public int ShorthandedOpp;
        [DataMember]
        public int FaceoffSuccessTotal;
        [DataMember]
        public int FaceoffOppTotal;
        [DataMember]
        public int FaceoffSuccessDefZone;
        [DataMember]
        public int FaceoffOppDefZone;
        [DataMember]
        public int FaceoffSuccessNeutralZone;
        [DataMember]
        public int FaceoffOppNeutralZone;
        [DataMember]
        public int FaceoffSuccessOffZone;
        [DataMember]
        public int FaceoffOppOffZone;
        [DataMember]
        public int PIMPer1;
        [DataMember]
        public int PIMPer2;
        [DataMember]
        public int PIMPer3;
        [DataMember]
        public int PIMPer4;
        [DataMember]
        public int PIMPerOVT;
        private int _PIMtotal;
        [DataMember]
        public int timeLeading;
        [DataMember]
        public int timeTied;
        [DataMember]
        public int timeTrailing;
        /// <summary>
        /// Read-only, so it can be serialized but it is never set from outside; it always mirrors
        /// arrayOfTimeouts.
        /// </summary>
        [DataMember]
        public int timeoutTakenAt 
        {
            // Only the first timeout is reported. An empty or missing array yields 0.
            get
            {
                return (this.arrayOfTimeouts == null || this.arrayOfTimeouts.Length == 0 ? 0 : this.arrayOfTimeouts[0]);
            } 
        }
        [DataMember]
        public int TimeOnPowerplay;
        [DataMember]
        public int TimeNotScored;
        [DataMember]
        public int TimeOnPowerplaySeason;
        [DataMember]
        public int TimeNotScoredSeason;
        [DataMember]
        public int TimeTillPowerplaySuccessAvg;
        [DataMember]
        public int[] arrayOfTimeouts;
        [DataMember]
        public int icingsCommitted;
        [DataMember]
        public int offsidesCommitted;
        [DataMember]
        public int timeInOffensiveZoneInMilliSec;
        [DataMember]
        public int timeInNeutralZoneInMilliSec;
        [DataMember]
        public int timeInDefensiveZoneInMilliSec;
        [DataMember]
        public int colorFGred;
        [DataMember]
        public int colorFGgreen;
        [DataMember]
        public int colorFGblue;
        [DataMember]
        public int colorBGred;
        [DataMember]
        public int colorBGgreen;
        [DataMember]
        public int colorBGblue;
        [DataMember]
        public String CommercialPermit;
        /// <summary>
        /// Each read adds up the six goal buckets, so the total always matches what addGoal and
        /// resetGoals have done to them.
        /// </summary>
        [DataMember]
        public int goalsTotal 
        {
            get
            {
                return this.goalsPer1 + this.goalsPer2 + this.goalsPer3 + this.goalsPer4 + this.goalsPerOVT + this.goalsgws;
            }
            set
            {
                this._goalstotal = value;
            } 
        }
        /// <summary>
        /// Read as the sum of the six shot buckets, in the same way as goalsTotal.
        /// </summary>
        [DataMember]
        public int shotsOnGoalTotal 
        {
            get
            {
                return this.shotsOnGoalPer1 + this.shotsOnGoalPer2 + 
                    this.shotsOnGoalPer3 + this.shotsOnGoalPer4 + 
                    this.shotsOnGoalPerOVT + this.shotsOnGoalGWS;
            }
            set
            {
            }
        }
        /// <summary>
        /// Sums the five period buckets; there is no shootout bucket for penalty minutes.
        /// </summary>
        [DataMember]
        public int PIMTotal 
        {
            get
            {
                return this.PIMPer1 + this.PIMPer2 + this.PIMPer3 + this.PIMPer4 + this.PIMPerOVT;
            }
            set
            {
                this._PIMtotal = value;
            }
        }
        [DataMember]
        public int durationSinceLastShotOnGoalSek;
        [DataMember]
        public String shotsOnGoalInLast20MinutesCSV;

        /// <summary>
        /// Starts with an empty CSV string and an empty timeout array, so timeoutTakenAt returns 0
        /// rather than failing on a new team.
        /// </summary>
        public clsTeam()
        {
            this.shotsOnGoalInLast20MinutesCSV = "";
            this.arrayOfTimeouts = new int[0];
        }

        /// <summary>
        /// Zeroes every goal bucket, which also brings the computed goalsTotal to 0.
        /// </summary>
        public void resetGoals()
        {
            this.goalsgws = this.goalsPerOVT = this.goalsPer4 = this.goalsPer3 = this.goalsPer2 = this.goalsPer1 = 0;
        }

        /// <summary>
        /// Clearing the per-period shot counters is what brings the computed shotsOnGoalTotal back
        /// to 0.
        /// </summary>
        public void resetSOG()
        {
            this.shotsOnGoalTotal = this.shotsOnGoalGWS = this.shotsOnGoalPerOVT = this.shotsOnGoalPer4 = this.shotsOnGoalPer3 = this.shotsOnGoalPer2 = this.shotsOnGoalPer1 = 0;
        }

        /// <summary>
        /// Clears both the overall faceoff counters and the per-zone counters.
        /// </summary>
        public void resetFaceoffs()
        {
            this.FaceoffOppTotal = this.FaceoffSuccessTotal = this.FaceoffOppDefZone = this.FaceoffOppNeutralZone = this.FaceoffOppOffZone = this.FaceoffSuccessDefZone = this.FaceoffSuccessNeutralZone = this.FaceoffSuccessOffZone = 0;
        }

        /// <summary>
        /// Period codes: 1 to 4 are regular periods, 11 to 98 all go into one overtime bucket, and
        /// 99 goes into goalsgws. Any other code, such as 0 or 5 to 10, is ignored without a count.
        /// For example, addGoal(12) raises goalsPerOVT by one.
        /// </summary>
        public void addGoal(int period)
        {
            if (period == 1)
                goalsPer1++;
            else if (period == 2)
                goalsPer2++;
            else if (period == 3)
                goalsPer3++;
            else if (period == 4)
                goalsPer4++;
            else if (period >= 11 && period <= 98)
                goalsPerOVT++;
            else if (period == 99)
                goalsgws++;
        }

        /// <summary>
        /// Uses the same period codes as addGoal, so shot counts and goal counts line up bucket by
        /// bucket.
        /// </summary>
        public void addSOG(int period)
        {
            if (period == 1)
                shotsOnGoalPer1++;
            else if (period == 2)
                shotsOnGoalPer2++;
            else if (period == 3)
                shotsOnGoalPer3++;
            else if (period == 4)
                shotsOnGoalPer4++;
            else if (period >= 11 && period <= 98)
                shotsOnGoalPerOVT++;
            else if (period == 99)
                shotsOnGoalGWS++;
        }

        /// <summary>
        /// Updates only the overall counters; callers that track zones must also call
        /// addFaceoffWithZone.
        /// </summary>
        public void addFaceoff(bool gewonnen)
        {
            this.FaceoffOppTotal++;
            if (gewonnen)
                this.FaceoffSuccessTotal++;
        }

        /// <summary>
        /// Zone 0 is defensive, 1 is neutral and 2 is offensive; any other zone value changes
        /// nothing. The overall totals are not touched here.
        /// </summary>
        public void addFaceoffWithZone(int zone, bool gewonnen)
        {
            switch (zone)
            {
                case 0:
                    this.FaceoffOppDefZone++;
                    if (gewonnen)
                        this.FaceoffSuccessDefZone++;
                    break;
                case 1:
                    this.FaceoffOppNeutralZone++;
                    if (gewonnen)
                        this.FaceoffSuccessNeutralZone++;
                    break;
                case 2:
                    this.FaceoffOppOffZone++;
                    if (gewonnen)
                        this.FaceoffSuccessOffZone++;
                    break;
            }
        }
        
    }

    /// <summary>
    /// The three stars are stored as a jersey number and a side flag, so each one must be looked up
    /// in the roster of the matching side.
    /// </summary>
    [DataContract, Serializable]
    public class clsThreeStars
    {
        [DataMember]
        public int firstStarJerseyNr;
        [DataMember]
        public bool firstStarIsHomeTeam;
        [DataMember]
        public int secondStarJerseyNr;
        [DataMember]
        public bool secondStarIsHomeTeam;
        [DataMember]
        public int thirdStarJerseyNr;
        [DataMember]
        public bool thirdStarIsHomeTeam;
    }


    /// <summary>
    /// The full report for one game: raw event lists, the rosters, officials, signature and both
    /// team statistics objects.
    /// </summary>
    [Serializable]
    public class CompleteGameReport
    {
        public List<clsAction> actions;
        public clsGamedata gamedata;
        public List<clsGameOfficial> gameOfficials;
        public List<clsGameWinningShot> gameWinningShots;
        public List<clsGKchange> gkChanges;
        public List<clsGkRecord> gkRecords;
        public List<clsGkSave> gkSaves;
        public List<clsGoal> goals;
        public List<clsPenalty> penalties;
        public TeamRoster playersHome;
        public TeamRoster playersAway;
        public clsSignatureBlock signature;
        public clsTeam HomeTeam;
        public clsTeam AwayTeam;
        public clsThreeStars ThreeStars;
        public List<clsPuckPosition> puckPositions;
        public List<SupplementaryReport> supplementaryReports;

        /// <summary>
        /// A fresh calculator is created for each call; the summary is computed from the report's
        /// current state and is not cached.
        /// </summary>
        public GameSummaryPerPeriod GetGameSummary(int period)
        {
            
           return new GameReportSummaryCalculator().CalculateGameSummary(this, period);
        }

        /// <summary>
        /// Every list and sub-object is created here, so later methods can enumerate them without
        /// null checks. The two teams get their home and away flags once at this point.
        /// </summary>
        public CompleteGameReport()
        {
            this.actions = new List<clsAction>();
            this.gamedata = new clsGamedata();
            this.gameOfficials = new List<clsGameOfficial>();
            this.gameWinningShots = new List<clsGameWinningShot>();
            this.gkChanges = new List<clsGKchange>();
            this.gkRecords = new List<clsGkRecord>();
            this.gkSaves = new List<clsGkSave>();
            this.goals = new List<clsGoal>();
            this.penalties = new List<clsPenalty>();
            this.playersHome = new TeamRoster();
            this.playersAway = new TeamRoster();
            this.signature = new clsSignatureBlock();
            this.HomeTeam = new clsTeam();
            this.HomeTeam.isHomeTeam = true;
            this.AwayTeam = new clsTeam();
            this.AwayTeam.isHomeTeam = false;
            this.ThreeStars = new clsThreeStars();
            this.puckPositions = new List<clsPuckPosition>();
            this.supplementaryReports = new List<SupplementaryReport>();
        }

        /// <summary>
        /// Regular game length is periodNum times periodLengthSec; for example, 3 periods of 1200
        /// seconds give 3600. The first goal in list order scored after that time is taken as the
        /// end of the game, otherwise the regular length is returned.
        /// </summary>
        public GameTime CalcMaximumGameTime()
        {
            var maxRegularPeriodGameTime = gamedata.periodNum * gamedata.periodLengthSec;
            var maxGoalInOvertime = this.goals.Where(g => g.gametime > maxRegularPeriodGameTime).FirstOrDefault();
            if (maxGoalInOvertime != null)
            {
                return GameTime.FromSeconds(maxGoalInOvertime.gametime);
            }
            else
            {
                return GameTime.FromSeconds(maxRegularPeriodGameTime);
            }
        }

        /// <summary>
        /// The highest event time in seconds across goals, penalties and goalkeeper changes. Empty
        /// lists count as 0, so a report with no events yields time 0.
        /// </summary>
        public GameTime GetHighestEventGameTime()
        {
            var gt1 = goals.Count > 0 ? goals.Max(g => g.gametime) : 0;
            var gt2 = penalties.Count > 0 ? penalties.Max(p => p.gametime) : 0;
            var gt3 = gkChanges.Count > 0 ? gkChanges.Max(g => g.gametime.Seconds) : 0;
            var gt4 = gt1 > gt2 ? gt1 : gt2;
            if (gt3 > gt4) gt4 = gt3;
            
            return GameTime.FromSeconds(gt4);
        }

        /// <summary>
        /// Every player on both rosters is reset to 0 first, so players with no matching result end
        /// with zeros instead of stale values. Results whose jersey is not found on that side's
        /// roster are skipped.
        /// </summary>
        public void SetShotsAndGoalAgainst(List<ShotResult> shotResults)
        {
            foreach (TeamRoster roster in new TeamRoster[] { playersHome, playersAway })
                foreach (var player in roster)
                {
                    player.shotsAgainst = 0;
                    player.goalsAgainst = 0;
                }


            foreach (var result in shotResults)
            {
                TeamRoster teamRoster = result.IsHome ? playersHome : playersAway;
                var player = teamRoster.GetPlayerByJersey(result.JerseyNr);
                if (player != null)
                {
                    player.shotsAgainst = result.ShotsAgainst;
                    player.goalsAgainst = result.GoalsAgainst;
                }
            }
        }

        /// <summary>
        /// Fills in derived values in a fixed order: goalkeeper shots against, then goal buckets,
        /// then faceoffs, then the deciding-goal flag. The last step reads the goal totals built by
        /// the loop before it.
        /// </summary>
        public void CalculateExtendedValuesFromBaseValues()
        {
            List<ShotResult> shotResults = new List<ShotResult>();

            //Torwart Schussleistung
            var gkSaveGesamt = this.gkSaves.Where(w => w.period.ToUpper() == "TOTAL").FirstOrDefault();
            // Without a row whose period is TOTAL (in any letter case), one is built by adding up
            // every save row. This local total is not added to gkSaves.
            if (gkSaveGesamt == null)
            {
                gkSaveGesamt = new clsGkSave();
                gkSaveGesamt.period = "TOTAL";
                foreach (var gkSavePeriod in this.gkSaves)
                {
                    gkSaveGesamt.primaryGkHomeSaves += gkSavePeriod.primaryGkHomeSaves;
                    gkSaveGesamt.secondaryGkHomeSaves += gkSavePeriod.secondaryGkHomeSaves;
                    gkSaveGesamt.emergencyGkHomeSaves += gkSavePeriod.emergencyGkHomeSaves;
                    gkSaveGesamt.primaryGkAwaySaves += gkSavePeriod.primaryGkAwaySaves;
                    gkSaveGesamt.secondaryGkAwaySaves += gkSavePeriod.secondaryGkAwaySaves;
                    gkSaveGesamt.emergencyGkAwaySaves += gkSavePeriod.emergencyGkAwaySaves;
                }
            }

            // Only the first two home goalkeeper records in list order are used. The first is
            // matched with the primary saves and the second with the secondary saves; any further
            // records are ignored.
            var gkrec = this.gkRecords.Where(w => w.isHome == true).ToList();
            if (gkrec.Count > 0)
            {
                var gkrecord1 = gkrec.First();
                // Shots against are saves plus goals against. For example, 25 primary saves and 2
                // goals against give 27 shots against for jersey goalKeeper.
                shotResults.Add(new ShotResult(true, gkrecord1.goalKeeper.ToString(), gkrecord1.goalsAgainst, gkSaveGesamt.primaryGkHomeSaves + gkrecord1.goalsAgainst));
                gkrec.Remove(gkrecord1);
                if (gkrec.Count > 0)
                {
                    var gkrecord2 = gkrec.First();
                    shotResults.Add(new ShotResult(true, gkrecord2.goalKeeper.ToString(), gkrecord2.goalsAgainst, gkSaveGesamt.secondaryGkHomeSaves + gkrecord2.goalsAgainst));
                }
            }

            // The away side follows the same pairing of first and second records with primary and
            // secondary saves.
            var gkrecAway = this.gkRecords.Where(w => w.isHome == false).ToList();
            if (gkrecAway.Count > 0)
            {
                var gkrecord1 = gkrecAway.First();
                shotResults.Add(new ShotResult(false, gkrecord1.goalKeeper.ToString(), gkrecord1.goalsAgainst, gkSaveGesamt.primaryGkAwaySaves + gkrecord1.goalsAgainst));
                gkrecAway.Remove(gkrecord1);
                if (gkrecAway.Count > 0)
                {
                    var gkrecord2 = gkrecAway.First();
                    shotResults.Add(new ShotResult(false, gkrecord2.goalKeeper.ToString(), gkrecord2.goalsAgainst, gkSaveGesamt.secondaryGkAwaySaves + gkrecord2.goalsAgainst));
                }
            }

            // Writes the collected values onto the roster players; this also resets every player
            // who is not a goalkeeper to 0.
            SetShotsAndGoalAgainst(shotResults);

            foreach (var goal in this.goals)
            {
                // The goal's time in seconds is turned into a period code by the calculator, using
                // the period settings in gamedata.
                var gt = GameTime.FromSeconds(goal.gametime);

                var calc = new GameReportSummaryCalculator();
                int period = calc.GetPeriodFromGametime(gt, this.gamedata);

                if (goal.scoredByHomeTeam)
                    this.HomeTeam.goalsTotal++;
                else
                    this.AwayTeam.goalsTotal++;


                // The period codes match clsTeam.addGoal: 1 to 4 regular, 11 to 98 overtime, 99
                // goalsgws. A goal whose code falls outside these ranges goes into no bucket and
                // so does not appear in goalsTotal.
                if (period == 1)
                {
                    if (goal.scoredByHomeTeam)
                        this.HomeTeam.goalsPer1++;
                    else
                        this.AwayTeam.goalsPer1++;
                }
                else if (period == 2)
                {
                    if (goal.scoredByHomeTeam)
                        this.HomeTeam.goalsPer2++;
                    else
                        this.AwayTeam.goalsPer2++;
                }
                else if (period == 3)
                {
                    if (goal.scoredByHomeTeam)
                        this.HomeTeam.goalsPer3++;
                    else
                        this.AwayTeam.goalsPer3++;
                }
                else if (period == 4)
                {
                    if (goal.scoredByHomeTeam)
                        this.HomeTeam.goalsPer4++;
                    else
                        this.AwayTeam.goalsPer4++;
                }
                else if (period > 10 && period < 99)
                {
                    if (goal.scoredByHomeTeam)
                        this.HomeTeam.goalsPerOVT++;
                    else
                        this.AwayTeam.goalsPerOVT++;
                }

                else if (period == 99)
                {
                    if (goal.scoredByHomeTeam)
                        this.HomeTeam.goalsgws++;
                    else
                        this.AwayTeam.goalsgws++;
                }
            }

            // extra1 holds faceoffs won and extra2 faceoffs not won, both as text. For example,
            // "7" and "5" give faceoffSuccess 7 and faceoffOpp 12. Text that is not a number
            // counts as 0.
            foreach (clsSinglePlayer player in this.playersHome.Concat(this.playersAway))
            {
                int faceoffsuccess = 0;
                int faceoffopp = 0;
                player.faceoffSuccess = (int.TryParse(player.extra1, out faceoffsuccess) ? faceoffsuccess : 0);
                int opp = (int.TryParse(player.extra2, out faceoffopp) ? faceoffopp : 0);
                player.faceoffOpp = player.faceoffSuccess + opp;
            }
            

            // With the home side ahead, the deciding goal is the home goal at index away-total in
            // time order. For example, at 4 to 2 it is the third home goal, the one that took the
            // lead for good. The flag is then set on the first home goal in the list that has the
            // same time.
            if (this.HomeTeam.goalsTotal - this.AwayTeam.goalsTotal > 0)
            {
                var arrGoal = this.goals.Where(w => w.scoredByHomeTeam == true).OrderBy(o => o.gametime).ToArray();
                var arrayGoal = arrGoal[this.AwayTeam.goalsTotal];
                this.goals.Where(w => w.scoredByHomeTeam == true && w.gametime == arrayGoal.gametime).First().isGWG = true;
            }
            else if (this.HomeTeam.goalsTotal - this.AwayTeam.goalsTotal < 0)
            {
                // The same as the home case with the sides swapped, using the home total as the
                // index into the away goals.
                var arrGoal = this.goals.Where(w => w.scoredByHomeTeam == false).OrderBy(o => o.gametime).ToArray();
                var arrayGoal = arrGoal[this.HomeTeam.goalsTotal];
                this.goals.Where(w => w.scoredByHomeTeam == false && w.gametime == arrayGoal.gametime).First().isGWG = true;
            }
            else
            {
                // On a tie, the latest goal by time is marked as the tying goal; with no goals at
                // all, nothing is marked.
                var goal = this.goals.OrderByDescending(o => o.gametime).FirstOrDefault();
                if (goal != null)
                    goal.isGTG = true;
            }
        }
    }

    /// <summary>
    /// Carries one goalkeeper's goals and shots against, found by side and jersey number, into
    /// SetShotsAndGoalAgainst.
    /// </summary>
    public class ShotResult
    {
        public ShotResult()
        {   
        }

        public ShotResult(bool ishome, string jerseynr, int goalsagainst, int shotsagainst)
        {
            this.IsHome = ishome;
            this.JerseyNr = jerseynr;
            this.GoalsAgainst = goalsagainst;
            this.ShotsAgainst = shotsagainst;
        }

        public bool IsHome { get; set; }

        public string JerseyNr { get; set; }

        public int ShotsAgainst { get; set; }

        public int GoalsAgainst { get; set; }
    }

    /// <summary>
    /// Converts a game official's record to display text, "LASTNAME, First (number)", and parses
    /// such text back into a record.
    /// </summary>
    public class GameOfficialParser
    {
        private bool capitalizeLastname;

        /// <summary>
        /// The only public way to create a parser; it always uppercases last names.
        /// </summary>
        public static GameOfficialParser Create()
        {
            return new GameOfficialParser(true);
        }

        protected GameOfficialParser(bool capitalizeLastname)
        {
            this.capitalizeLastname = capitalizeLastname;
        }

        /// <summary>
        /// The last name is trimmed and uppercased, and the first name trimmed. If only one of them
        /// is present, it is used alone without a comma, and missing names give "". The number is
        /// added in parentheses only when it is not blank. For example, last name x, first name y
        /// and number 12 give "X, y (12)".
        /// </summary>
        public string FormatGameOfficial(clsGameOfficial go)
        {
            var lastName = String.IsNullOrWhiteSpace(go.personName) ? null : FormatLastName(go.personName.Trim());
            var firstName = String.IsNullOrWhiteSpace(go.personFirstName) ? null : (go.personFirstName.Trim());
            var formatted = ((lastName == null) || (firstName == null)) ? (lastName ?? firstName ?? "") : (lastName + ", " + firstName);
            if (!String.IsNullOrWhiteSpace(go.goffNr))
            {
                return formatted + " (" + go.goffNr.Trim() + ")";
            }
            else
            {
                return formatted;
            }
        }

        /// <summary>
        /// Null input returns null, blank input returns a record with all fields empty. A comma or
        /// semicolon anywhere selects the "last, first" format; otherwise the text is read as
        /// space-separated tokens.
        /// </summary>
        public clsGameOfficial ParseGameOfficial(string value)
        {
            if (value == null)
                return null;

            if (String.IsNullOrWhiteSpace(value))
            {
                return new clsGameOfficial() { personFirstName = "", personName = "", goffNr = "" };
            }

            if (value.Contains(',') || value.Contains(';'))
                return parseCommaValue(value);
            else
                return parseDefaultValue(value);
        }

        /// <summary>
        /// The first non-blank part before a comma or semicolon becomes the last name. The
        /// remaining parts are joined and split on spaces, the number is taken out, and what is
        /// left becomes the first name. For example, "X, Y (12)" gives name X, first name Y and
        /// number 12.
        /// </summary>
        private clsGameOfficial parseCommaValue(string value)
        {
            var splitted = value.Split(new char[] { ',', ';' }).Where(p => !String.IsNullOrWhiteSpace(p)).Select(p => p.Trim()).ToList();
            var result = new clsGameOfficial() { personName = "", personFirstName = "", goffNr = "" };
            if (splitted.Count == 0)
                return result;

            result.personName = splitted[0];
            splitted = String.Join(" ", splitted.Skip(1))
                .Split(new char[] { ' ' })
                .Where(p => !String.IsNullOrWhiteSpace(p))
                .Select(p => p.Trim()).ToList();

            // TryExtractNumber removes the token it returns from splitted, so the number never
            // ends up in the first name.
            result.goffNr = TryExtractNumber(splitted);

            if (splitted.Count > 0)
            {
                result.personFirstName = String.Join(" ", splitted);
            }

            return result;
        }

        /// <summary>
        /// The number is taken out first, so it may stand anywhere. Of the remaining tokens, the
        /// first is the last name and the rest form the first name. For example, "X Y 12" gives
        /// name X, first name Y and number 12.
        /// </summary>
        private clsGameOfficial parseDefaultValue(string value)
        {
            var splitted = value.Split(new char[] { ' ' }).Where(p => !String.IsNullOrWhiteSpace(p)).Select(p => p.Trim()).ToList();
            var result = new clsGameOfficial() { personName = "", personFirstName = "", goffNr = "" };
            result.goffNr = TryExtractNumber(splitted);

            if (splitted.Count > 0)
            {
                result.personName = splitted[0];
                splitted.RemoveAt(0);
            }

            if (splitted.Count > 0)
            {
                result.personFirstName = String.Join(" ", splitted);
            }

            return result;
        }

        /// <summary>
        /// Scans from the end, so with several candidates the last one wins. Only that one token is
        /// removed from the caller's list, and "" is returned when no token qualifies.
        /// </summary>
        private string TryExtractNumber(List<string> parts)
        {
            for (int i = parts.Count - 1; i >= 0; i--)
            {
                if (IsLicenseNumber(parts[i]))
                {
                    string licNr = StripLicenseNr(parts[i]);
                    parts.RemoveAt(i);
                    return licNr;
                }
            }

            return "";
        }

        /// <summary>
        /// Uppercasing depends only on the flag given at construction.
        /// </summary>
        private string FormatLastName(string lastName)
        {
            return this.capitalizeLastname ? lastName?.ToUpper() : lastName;
        }

        /// <summary>
        /// Removes at most one leading "(" and one trailing ")", so "(12)" becomes "12" and "12"
        /// stays as it is.
        /// </summary>
        private string StripLicenseNr(string licNr)
        {
            if (licNr.StartsWith("("))
                licNr = licNr.Substring(1);

            if (licNr.EndsWith(")"))
                licNr = licNr.Substring(0, licNr.Length - 1);

            return licNr.Trim();
        }

        /// <summary>
        /// A token counts as a number if it has any digit or parenthesis, so "(a)" or "A1" also
        /// qualify.
        /// </summary>
        private bool IsLicenseNumber(string s) => s.Any(c => Char.IsDigit(c) || c == '(' || c == ')');

        private string CapitalizeFirst(string s) => string.IsNullOrEmpty(s) ? s : char.ToUpper(s[0]) + s.Substring(1).ToLower();
    }

    public static class GameReportExtensions
    {
        /// <summary>
        /// True only if some official has exactly this function name (a case-sensitive match) and a
        /// non-empty last name; a name made only of spaces still counts.
        /// </summary>
        public static bool HasGameOfficial(this CompleteGameReport gr, string function) => gr.gameOfficials.Any(go => go.functionName == function && !String.IsNullOrEmpty(go.personName));
    }

    public static class GameReportFactory
    {
        /// <summary>
        /// Loads the XML text and passes the document to a converter labelled with a fixed creator
        /// name.
        /// </summary>
        public static CompleteGameReport CreateGameReport(string xmlString)
        {            
            return new GameReportXmlConverter(null, "<default creator>").ReadGameReport(XmlLoader.LoadXmlDoc(xmlString, true, true));
        }
    }

    #endregion



}
