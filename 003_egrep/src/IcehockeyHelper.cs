/*
 * Static helpers for an ice hockey game report. They check the cells of a penalty entry line and
 * return numeric error codes, convert jersey-number strings to stored integers and back, map
 * period marker labels to game seconds, and build an announcer HTML feed. ErrorCheckLine runs the
 * per-field checks and returns one code per column key. CreateAnnouncerHtml reads goals,
 * penalties, rosters and team colours from Session.Current, wraps each event in an
 * AnncouncerAction and writes them newest first. ConvertJerseyNrToString and
 * ConvertJerseyNrToInteger are inverses over a fixed table of negative codes for team officials
 * and the empty value.
 */
using e_grep.Gamereport;
using e_grep.UpdateManager;
using Newtonsoft.Json;
using System;
using System.Collections;
using System.Collections.Generic;
using System.Data;
using System.Drawing;
using System.Globalization;
using System.Linq;
using System.Text;
using System.Windows.Forms;

namespace e_grep
{
    public static class IcehockeyHelper
    {
        #region Game Strength

        /// <summary>
        /// Maps strength differences from -2 to +2 onto display labels, with 0 shown as "EQ". Each
        /// access builds a new dictionary, so a caller that changes the result does not affect
        /// later callers.
        /// </summary>
        public static Dictionary<int, string> GetGameStrengthAsStringDict
        {
            get
            {
                return new Dictionary<int, string>(){
                    {0, "EQ"},
                    {1, "+1"},
                    {2, "+2"},
                    {-1, "-1"},
                    {-2, "-2"},
                };
            }
        }

        #endregion
        #region Gametime related
        public static GameTime GetGameEndTime(CompleteGameReport report)
        {
            // Regulation length is period length times number of periods, e.g. 1200 s × 3 = 3600
            // s.
            int regulationLengthSec = report.gamedata.periodLengthSec * report.gamedata.periodNum;

            // With no goals the game is taken to end exactly at the end of regulation.
            if (report.goals.Count == 0) return (GameTime)regulationLengthSec;

            int lastGoalTimeSec = report.goals.OrderByDescending(g => g.gametime).First().gametime;

            // A goal scored after regulation extends the game, e.g. a last goal at 3725 s with
            // regulation at 3600 s gives 3725 s. Goals inside regulation never shorten it below
            // 3600 s.
            int lengthSec = lastGoalTimeSec > regulationLengthSec ? lastGoalTimeSec : regulationLengthSec;

            return GameTime.FromSeconds(lengthSec);
        }
        /// <summary>
        /// returns 0 if OK, error codes 415-418
        /// </summary>
        /// <param name="time"></param>
        /// <returns></returns>
        public static int PenaltyMinutesErrorcheck(string time)
        {
            // The checks run in a fixed order, and the first one that fails decides the code:
            // blank gives 416, '+' gives 417, and a failed parse gives 418.
            if (String.IsNullOrWhiteSpace(time)) return 416;

            // The number styles below allow no sign, so "+2" would also fail to parse. This check
            // runs first so that a plus sign gets its own code, 417, instead of 418.
            if (time.Contains("+")) return 417;

            int result;
            // Only surrounding whitespace is allowed, so " 2 " passes, but "-2", "2.5" and "1,000"
            // all fail and give 418.
            bool parseOK = int.TryParse(time, NumberStyles.AllowLeadingWhite | NumberStyles.AllowTrailingWhite, CultureInfo.CurrentCulture, out result);

            if (!parseOK) return 418;

            return 0;
        }

        public static int ReasonErrorcheck(string reason, string reason2)
        {
            // Only the first reason is checked. Null or empty gives 419, while a reason made only
            // of whitespace passes.
            if (String.IsNullOrEmpty(reason)) return 419;


            return 0;
        }

        public static int ServedByErrorCheck(string servedby, ArrayList team)
        {
            // An empty served-by cell is valid, because most penalties have no substitute serving
            // them.
            if (String.IsNullOrWhiteSpace(servedby)) return 0;
            // The comparison is exact and case-sensitive, so "TO" is rejected with 420 but "to" or
            // " TO" go on to parsing and fail there with 421.
            if (servedby == "TO") return 420;


            int result;
            bool parseOK = int.TryParse(servedby, NumberStyles.AllowLeadingWhite | NumberStyles.AllowTrailingWhite, CultureInfo.CurrentCulture, out result);
            if (!parseOK) return 421; //kein Int!
            if (result > 99) return 422; //nummer zu groß
            // The team list is searched for the string form of the parsed number, so " 07" is
            // looked up as "7". The list must hold jersey numbers as plain strings with no leading
            // zeros.
            if (!team.Contains(result.ToString())) return 423;
            return 0;
        }

        public static string JerseyNrZeros(string cellvalue)
        {
            // Normalises a jersey cell by removing leading zeros. "007" becomes "7", "00" becomes
            // "0", and any text that does not parse becomes "".
            if (string.IsNullOrEmpty(cellvalue))
            {
                return "";
            }
            else if (cellvalue.Trim() == "0")
            {
                // A lone zero is kept as "0" instead of being treated as empty.
                return cellvalue.Trim();
            }
            else
            {
                int res = 0;
                // The default integer style allows surrounding whitespace and a leading sign, so "
                // 12 " gives "12" and "-5" gives "-5".
                if (int.TryParse(cellvalue, out res))
                {
                    return res.ToString();
                }
                else
                {
                    return "";
                }
            }

        }

        public static int IsValidJerseyNr(string field, bool withTO, ArrayList team)
        {
            // Unlike the blank check in ServedByErrorCheck, this tests only null or empty. A cell
            // holding just spaces reaches the parse and gets 424.
            if (String.IsNullOrEmpty(field)) return 0;
            // When withTO is set, "TO" is accepted in any case and with padding, e.g. " to ",
            // before the numeric checks run.
            if (withTO && field.Trim().ToUpper() == "TO") return 0;

            int result;
            bool parseOK = int.TryParse(field, NumberStyles.AllowLeadingWhite | NumberStyles.AllowTrailingWhite, CultureInfo.CurrentCulture, out result);
            // A failed parse here returns 424, while the same failure in ServedByErrorCheck
            // returns 421.
            if (!parseOK) return 424; //kein Int!
            if (result > 99) return 422; //nummer zu groß
            // The team lookup works as in ServedByErrorCheck, so the number must appear in the
            // team list as its plain string form.
            if (!team.Contains(result.ToString())) return 423;

            return 0;
        }

        public static int GameTimeErrorCheck(string time)
        {
            // Only presence is checked here; the time text is not parsed.
            if (String.IsNullOrWhiteSpace(time)) return 425;
            return 0;
        }

        /// <summary>
        /// Prüft Zeile und gibt array von error-codes zurück
        /// error-Codes:
        /// 415 kein Team für Penalty angegeben
        /// 416 keine Dauer für Penalty angegeben
        /// 417 Dauer mit + angegeben (aktullel nicht mehr möglich, da negativer könnte Rund-Error bedeuten)
        /// 418 Dauer nicht als int interpretierbar
        /// 419 kein Grund angegeben
        /// 420 spielthale angegeben
        /// 421 kein int bei spielthale
        /// 422 spielthale > 99
        /// 423 spielthale nicht im team gefunden
        /// 424 no int
        /// </summary>
        /// <param name="felder"></param>
        /// <param name="team"></param>
        /// <returns></returns>
        public static Dictionary<string, int> ErrorCheckLine(Dictionary<string, string> felder, ArrayList team)
        {
            //results
            Dictionary<string, int> result = new Dictionary<string, int>()
            {
                {"P01",0},
                {"P02",0},
                {"P03",0},
                {"P04",0},
                {"P07",0},
                {"P08",0},
            };

            //fix for empty J-Nr
            if (String.IsNullOrWhiteSpace(felder["P02"]))

                //only minors without J-Nr are accepted
                if (!Session.Current.Settings.SETT_BENCH_MINOR_PENALTIES.Contains(felder["P04"]) || !string.IsNullOrWhiteSpace(felder["P07"]))
                    return result;

            //Fix for a bench minor, without a given J-Nr
            if (Session.Current.Settings.SETT_BENCH_MINOR_PENALTIES.Contains(felder["P04"]) && String.IsNullOrWhiteSpace(felder["P02"]) && string.IsNullOrWhiteSpace(felder["P07"]))
            {
                //mark served by as invalid
                result["P07"] = 415;
            }

            // This line is reached only when P02 holds a value, or when P02 is blank, P04 is a
            // bench-minor reason and P07 is blank; every other line with a blank P02 has already
            // returned all zeros. In that bench-minor case, 415 was set just above. It must be
            // kept, because ServedByErrorCheck would return 0 for the blank P07 and overwrite it.
            result["P07"] = result["P07"] == 415 ? 415 : ServedByErrorCheck(felder["P07"], team);
            result["P03"] = PenaltyMinutesErrorcheck(felder["P03"]);
            result["P04"] = ReasonErrorcheck(felder["P04"], felder["P08"]);
            // TO is allowed as the offender here, so an entry of "TO" in P02 passes without a team
            // lookup.
            result["P02"] = IsValidJerseyNr(felder["P02"], true, team);
            result["P01"] = GameTimeErrorCheck(felder["P01"]);
            // P08 is always reported as valid.
            result["P08"] = 0;
            return result;

        }
        #endregion

        public static GameTime ConvertMMSS_String_ToGameTime(string mmss, clsGamedata gamedata, string highestGametimeValueMMSS)
        {
            // Labels are matched exactly and case-sensitively. Any other text, including an
            // ordinary time such as "12:34", falls through to the default and gives 0.
            switch (mmss)
            {
                case "PRE-GAME":
                case "WARM-UP":
                case "START-1": return GameTime.FromSeconds(0);
                // The START-n and END-n labels mark period boundaries. With 1200 s periods,
                // START-2 and END-1 both give 1200 s, and START-3 and END-2 both give 2400 s.
                case "START-2": return GameTime.FromSeconds(gamedata.periodLengthSec);
                case "START-3": return GameTime.FromSeconds(gamedata.periodLengthSec * 2);
                // START-4 and END-4 always use three or four fixed period lengths, whatever
                // periodNum is set to.
                case "START-4": return GameTime.FromSeconds(gamedata.periodLengthSec * 3);
                case "START-OVT":
                // Overtime starts where regulation ends, e.g. 3 periods × 1200 s = 3600 s.
                case "START-OT": return GameTime.FromSeconds(gamedata.periodLengthSec * gamedata.periodNum);
                case "START-GWS":
                // A shootout starts after regulation plus overtime, e.g. 3600 s + 300 s = 3900 s.
                // END-OT and END-OVT give the same value.
                case "START-PS": return GameTime.FromSeconds((gamedata.periodNum * gamedata.periodLengthSec) + gamedata.overtimeLengthSec);
                case "END-1": return GameTime.FromSeconds(gamedata.periodLengthSec);
                case "END-2": return GameTime.FromSeconds(gamedata.periodLengthSec * 2);
                case "END-3": return GameTime.FromSeconds(gamedata.periodLengthSec * 3);
                case "END-4": return GameTime.FromSeconds(gamedata.periodLengthSec * 4);
                case "END-OVT":
                case "END-OT": return GameTime.FromSeconds((gamedata.periodNum * gamedata.periodLengthSec) + gamedata.overtimeLengthSec);
                // The game end is taken from gamedata, not recalculated, so it may differ from
                // what GetGameEndTime derives from the goals.
                case "END-GAME": return GameTime.FromSeconds(gamedata.gameEndTimeSeconds);
                // A break has no fixed time of its own, so it takes the highest game time passed
                // in by the caller.
                case "BREAK": return GameTime.FromMMSS(highestGametimeValueMMSS);
                default: return (GameTime)0;
            }
        }

        public static int ConvertDataCellToInteger(object cellValue, int defaultvalue=-1)
        {
            // Null gives the default, -1 unless the caller passes another value.
            if (cellValue == null) return defaultvalue;



            try
            {
                // The value is turned into text before conversion, so boxed numbers and numeric
                // strings both work. DBNull and other empty text, or text like "12.0", throw
                // FormatException, and values outside int throw OverflowException; both are caught
                // below.
                return Convert.ToInt32(cellValue.ToString());
            }
            catch
            {
                return defaultvalue;
            }
        }

        public static string ConvertDataCellToString(object cellValue, string defaultvalue="")
        {
            // Null gives the default. Any other value gives its own ToString text, so DBNull
            // becomes an empty string rather than the default.
            if (cellValue == null) return defaultvalue;

            try
            {
                return cellValue.ToString();
            }
            catch
            {
                return defaultvalue;
            }
        }

        /// <returns>Returns the series of events as HTML string.</returns>
        public static string CreateAnnouncerHtml(Session session, string startupPath, int fontSize = 12)
        {
            // These are running goal tallies. They are filled in ascending time order so that each
            // goal line shows the score right after that goal.
            int score_h = 0;
            int score_a = 0;



            // This is the lookup list that turns PELROMEX penalty codes into local display text.
            // It is the only data read from the session parameter; all other data comes from
            // Session.Current.
            List<InfoData> penalty_abbr = session.PELROMEXNames.Penalties;



            StringBuilder sb = new StringBuilder();
            // fontSize sets both the font size and the line height in points, so the lines stay
            // single-spaced when the size changes.
            sb.AppendLine(String.Format("<!DOCTYPE html5><html><head><meta charset='utf-8'/></head><body style='font-family:Tahoma; font-size:{0}pt; line-height:{1}pt; margin: 0; padding:0;'>", fontSize, fontSize));


            // Goals and penalties are collected here first, then sorted together by game second
            // before any HTML is written.
            List<AnncouncerAction> actions = new List<AnncouncerAction>();
            //STEP 1: add goals to list w/ keys (for ordering)
            string penaltyBackColor = ColorTranslator.ToHtml(Color.FromArgb(
                Session.Current.Data.Gamereport.HomeTeam.colorBGred,
                Session.Current.Data.Gamereport.HomeTeam.colorBGgreen,
                Session.Current.Data.Gamereport.HomeTeam.colorBGblue
                ));
            // The ascending order matters only for the score tally. The output order is decided
            // later by the descending sort.
            foreach (clsGoal goal in Session.Current.Data.Gamereport.goals.OrderBy(x => x.gametime))
            {

                // Background and foreground colours come from the team whose event it is,
                // converted to HTML colour strings.
                AnncouncerAction action = new AnncouncerAction()
                {
                    GameTimeMMSS = goal.GameTimeMMSS,
                    GametimeSek = goal.gametime,
                    TeamName = goal.scoredByHomeTeam ? Session.Current.Data.Gamereport.HomeTeam.teamName : Session.Current.Data.Gamereport.AwayTeam.teamName,
                    IsHomeTeam = goal.scoredByHomeTeam,
                    Action = goal,
                    ActionType = AnncouncerActionType.GOAL,
                    BackColor =  goal.scoredByHomeTeam ? ColorTranslator.ToHtml(Color.FromArgb(Session.Current.Data.Gamereport.HomeTeam.colorBGred, Session.Current.Data.Gamereport.HomeTeam.colorBGgreen, Session.Current.Data.Gamereport.HomeTeam.colorBGblue))
                                    : ColorTranslator.ToHtml(Color.FromArgb(Session.Current.Data.Gamereport.AwayTeam.colorBGred, Session.Current.Data.Gamereport.AwayTeam.colorBGgreen, Session.Current.Data.Gamereport.AwayTeam.colorBGblue)),
                    ForeColor = goal.scoredByHomeTeam ? ColorTranslator.ToHtml(Color.FromArgb(Session.Current.Data.Gamereport.HomeTeam.colorFGred, Session.Current.Data.Gamereport.HomeTeam.colorFGgreen, Session.Current.Data.Gamereport.HomeTeam.colorFGblue))
                                : ColorTranslator.ToHtml(Color.FromArgb(Session.Current.Data.Gamereport.AwayTeam.colorFGred, Session.Current.Data.Gamereport.AwayTeam.colorFGgreen, Session.Current.Data.Gamereport.AwayTeam.colorFGblue))
                };
                if (goal.scoredByHomeTeam) score_h++; else score_a++;
                // For example, goals by home, away, home give " 1 - 0 ", " 1 - 1 " and " 2 - 1 ",
                // with the configured separator character where "-" is shown.
                action.Score = " " + score_h + " " + Session.Current.Settings.SETT_SEPARATOR_CHAR + " " + score_a + " ";
                actions.Add(action);
            }

            //STEP 2: add penalties to list
            foreach (clsPenalty penalty in Session.Current.Data.Gamereport.penalties)
            {
                // Penalty times are stored in seconds and formatted through GameTime. Goals use
                // their stored GameTimeMMSS text, so the two can differ in length, which
                // GametimeDotted handles.
                AnncouncerAction action = new AnncouncerAction()
                {
                    GameTimeMMSS = (string)GameTime.FromSeconds(penalty.gametime),
                    GametimeSek = penalty.gametime,
                    TeamName = penalty.isHomeTeam ? Session.Current.Data.Gamereport.HomeTeam.teamName : Session.Current.Data.Gamereport.AwayTeam.teamName,
                    IsHomeTeam = penalty.isHomeTeam,
                    Action = penalty,
                    ActionType = AnncouncerActionType.PENALTY,
                    BackColor = penalty.isHomeTeam ? ColorTranslator.ToHtml(Color.FromArgb(Session.Current.Data.Gamereport.HomeTeam.colorBGred, Session.Current.Data.Gamereport.HomeTeam.colorBGgreen, Session.Current.Data.Gamereport.HomeTeam.colorBGblue))
                                    : ColorTranslator.ToHtml(Color.FromArgb(Session.Current.Data.Gamereport.AwayTeam.colorBGred, Session.Current.Data.Gamereport.AwayTeam.colorBGgreen, Session.Current.Data.Gamereport.AwayTeam.colorBGblue)),
                    ForeColor = penalty.isHomeTeam ? ColorTranslator.ToHtml(Color.FromArgb(Session.Current.Data.Gamereport.HomeTeam.colorFGred, Session.Current.Data.Gamereport.HomeTeam.colorFGgreen, Session.Current.Data.Gamereport.HomeTeam.colorFGblue))
                                : ColorTranslator.ToHtml(Color.FromArgb(Session.Current.Data.Gamereport.AwayTeam.colorFGred, Session.Current.Data.Gamereport.AwayTeam.colorFGgreen, Session.Current.Data.Gamereport.AwayTeam.colorFGblue))
                };
                //add
                actions.Add(action);
            }

            //STEP 3: order actions & create html
            foreach (AnncouncerAction action in actions.OrderByDescending(a => a.GametimeSek))
            {
                // The loop runs newest first, so the latest event appears at the top of the page.
                switch (action.ActionType)
                {

                    //Goals
                    case AnncouncerActionType.GOAL:
                        //goal: 19:30 3 - 0 Scoring Team Players
                        clsGoal g = (clsGoal)action.Action;
                        // Each goal line shows the time, a score badge in the team colours, and
                        // the underlined team name.
                        string output = action.GametimeDotted + " <span style='background-color:" + action.BackColor + "; color: " + action.ForeColor + "; padding:0px 5px; margin:0px 5px;'>" + action.Score + "</span> <span style='text-decoration:underline'>" + action.TeamName + "</span> ";
                        // Players are looked up by jersey number in the scoring team's roster
                        // only. If no player matches, the result is null and that part of the line
                        // is left out.
                        clsSinglePlayer scoredByPlayer = action.IsHomeTeam ? Session.Current.Data.Gamereport.playersHome.Where(p => p.JerseyNumberInt == g.scoredBy).Select(p => p).FirstOrDefault() : Session.Current.Data.Gamereport.playersAway.Where(p => p.JerseyNumberInt == g.scoredBy).Select(p => p).FirstOrDefault();
                        clsSinglePlayer assistBy = action.IsHomeTeam ? Session.Current.Data.Gamereport.playersHome.Where(p => p.JerseyNumberInt == g.assistBy).Select(p => p).FirstOrDefault() : Session.Current.Data.Gamereport.playersAway.Where(p => p.JerseyNumberInt == g.assistBy).Select(p => p).FirstOrDefault();
                        clsSinglePlayer assistBy2 = action.IsHomeTeam ? Session.Current.Data.Gamereport.playersHome.Where(p => p.JerseyNumberInt == g.assist2By).Select(p => p).FirstOrDefault() : Session.Current.Data.Gamereport.playersAway.Where(p => p.JerseyNumberInt == g.assist2By).Select(p => p).FirstOrDefault();

                        // Only players with a positive jersey number are printed, so an official
                        // or empty code (zero or below) prints no scorer.
                        if (scoredByPlayer != null && scoredByPlayer.JerseyNumberInt > 0)
                        {
                            output += "<b>#" + scoredByPlayer.playerJerseyNr + " " + scoredByPlayer.firstName + " " + scoredByPlayer.middleName + " " + scoredByPlayer.lastName.ToUpper() + "</b>";
                        }
                        // One assist is printed when the second assist is missing or has a
                        // negative number.
                        if (assistBy != null && assistBy.JerseyNumberInt > 0 && (assistBy2 == null || assistBy2.JerseyNumberInt < 0))
                        {
                            output += " (#" + assistBy.playerJerseyNr + " " + assistBy.firstName + " " + assistBy.middleName + " " + assistBy.lastName.ToUpper() + ")";
                        }
                        // When both assists have positive numbers, they are printed together in
                        // one bracket, separated by "|".
                        if (assistBy != null && assistBy.JerseyNumberInt > 0 && assistBy2 != null && assistBy2.JerseyNumberInt > 0)
                        {
                            output += " (#" + assistBy.playerJerseyNr + " " + assistBy.firstName + " " + assistBy.middleName + " " + assistBy.lastName.ToUpper() + " | #" + assistBy2.playerJerseyNr + " " + assistBy2.firstName + " " + assistBy2.middleName + " " + assistBy2.lastName.ToUpper() + ")";
                        }
                        // Every entry ends with a line break and a horizontal rule.
                        sb.Append(output + "<br>");
                        sb.Append("<hr/>");


                        break;
                    //Penalties (also ps)
                    case AnncouncerActionType.PENALTY:
                        clsPenalty pen = (clsPenalty)action.Action;
                        //penalty: 00:28 Team Offender | 02:00 | Tripping | served by: -
                        string output_p = action.GametimeDotted + " <span style='text-decoration:underline'>" + action.TeamName + "</span> ";
                        // The offender and the substitute serving the penalty are both looked up
                        // in the penalized team's roster by jersey number.
                        clsSinglePlayer offender = action.IsHomeTeam ? Session.Current.Data.Gamereport.playersHome.Where(player => player.JerseyNumberInt == pen.offender).Select(player => player).FirstOrDefault() : Session.Current.Data.Gamereport.playersAway.Where(player => player.JerseyNumberInt == pen.offender).Select(player => player).FirstOrDefault();
                        clsSinglePlayer servedBy = action.IsHomeTeam ? Session.Current.Data.Gamereport.playersHome.Where(player => player.JerseyNumberInt == pen.servedBy).Select(player => player).FirstOrDefault() : Session.Current.Data.Gamereport.playersAway.Where(player => player.JerseyNumberInt == pen.servedBy).Select(player => player).FirstOrDefault();
                        string penaltyType = pen.penaltyType;
                        string penaltyLocal = "";
                        // Penalty types may hold "a;b". The part after the first ';' is what is
                        // matched to the PELROMEX code. If nothing matches, penaltyLocal stays null
                        // and prints as empty.
                        if (penaltyType.Contains(";"))
                        {
                            string[] subListe = penaltyType.Split(';');
                            penaltyLocal = penalty_abbr.Where(x => x.pelromex == subListe[1]).Select(x => x.local).FirstOrDefault();
                        }
                        else
                        {
                            // A type with no ';' is matched as a whole against the PELROMEX codes.
                            penaltyLocal = penalty_abbr.Where(x => x.pelromex == pen.penaltyType).Select(x => x.local).FirstOrDefault();
                        }

                        // Integer division rounds down, so 150 s gives "2 min. " and 90 s gives "1
                        // min. ".
                        string length = String.Format("{0} min. ", pen.penaltyLengthSeconds / 60);
                        // There are three layouts: offender only, offender with the player
                        // serving, or the player serving only (e.g. a bench penalty). The penalty
                        // text is shown in a team-coloured badge.
                        if (offender != null && offender.JerseyNumberInt > 0 && (servedBy == null || servedBy.JerseyNumberInt < 0))
                        {
                            output_p += "#" + offender.playerJerseyNr + " " + offender.firstName + " " + offender.middleName + " " + offender.lastName.ToUpper() + " | " + length + " | <span style='background-color:" + action.BackColor + "; color: " + action.ForeColor + "; padding:0px 5px; margin:0px 5px;'>" + penaltyLocal + "</span>";
                        }
                        else
                        {
                            if (offender != null && offender.JerseyNumberInt > 0 && (servedBy != null && servedBy.JerseyNumberInt > 0))
                            {
                                output_p += " #" + offender.playerJerseyNr + " " + offender.firstName + " " + offender.middleName + " " + offender.lastName.ToUpper() + ", served by: #" + servedBy.playerJerseyNr + " " + servedBy.firstName + " " + servedBy.middleName + " " + servedBy.lastName.ToUpper() + " | " + length + " | <span style='background-color:" + action.BackColor + "; color: " + action.ForeColor + "; padding:0px 5px; margin:0px 5px;'>" + penaltyLocal + "</span>";
                            }
                            else
                            {
                                // If neither the offender nor the player serving has a positive
                                // number, only the time and team name are written for this
                                // penalty.
                                if ((offender == null || offender.JerseyNumberInt < 0) && (servedBy != null && servedBy.JerseyNumberInt > 0))
                                    output_p += "served by: #" + servedBy.playerJerseyNr + " " + servedBy.firstName + " " + servedBy.middleName + " " + servedBy.lastName.ToUpper() + " | " + length + " | <span style='background-color:" + action.BackColor + "; color: " + action.ForeColor + "; padding:0px 5px; margin:0px 5px;'>" + penaltyLocal + "</span>";
                            }
                        }

                        sb.Append(output_p + "<br>");
                        sb.Append("<hr/>");
                        break;

                    default:
                        break;
                }
            }

            sb.AppendLine("</body></html>");

            // The result is a complete HTML document, opening in the body tag written at the start
            // and closed just above.
            return sb.ToString();
        }


        /// <summary>
        /// jnr im postgres Format auf einen C#-Wert mappen
        /// </summary>
        /// <param name="jnr"></param>
        /// <returns></returns>
        public static string ConvertJerseyNrToString(int jnr)
        {
            // Negative values encode the empty value and team officials. Any other integer,
            // including unlisted negatives such as -7, is printed as a plain number.
            switch (jnr)
            {
                case -1: return "";
                case -2: return "TO";
                case -3: return "HC";
                case -4: return "AC";
                case -5: return "TM";
                case -11: return "T1";
                case -12: return "T2";
                case -13: return "T3";
                case -14: return "T4";
                case -15: return "T5";
                case -16: return "T6";
                case -17: return "T7";
                case -18: return "T8";
                case -19: return "T9";
                default: return jnr.ToString();
            }
        }

        /// <summary>
        /// jnr im C#-Format auf den postgres Wert mappen
        /// </summary>
        /// <param name="jstr"></param>
        /// <returns></returns>
        public static int ConvertJerseyNrToInteger(string jstr)
        {
            // This is the reverse of ConvertJerseyNrToString. Keys are case-sensitive, so "to" is
            // not found here and goes on to numeric parsing.
            Dictionary<string, int> values = new Dictionary<string, int>();
            values.Add("", -1);
            values.Add("TO", -2);
            values.Add("HC", -3);
            values.Add("AC", -4);
            values.Add("TM", -5);
            values.Add("T1", -11);
            values.Add("T2", -12);
            values.Add("T3", -13);
            values.Add("T4", -14);
            values.Add("T5", -15);
            values.Add("T6", -16);
            values.Add("T7", -17);
            values.Add("T8", -18);
            values.Add("T9", -19);

            if (values.ContainsKey(jstr)) return values[jstr];

            try
            {
                // Text not in the table is parsed as an integer with surrounding whitespace
                // allowed, so "007" gives 7. Text that cannot be parsed, including "to", gives -1,
                // the same value as the empty entry.
                return Convert.ToInt32(jstr);
            }
            catch
            {
                return -1;
            }
        }

        public static bool IsTeamOfficialFromString(string jstr)
        {
            List<string> l = new List<string>()
            {   "TO",
                "HC",
                "AC",
                "TM",
                "T1",
                "T2",
                "T3",
                "T4",
                "T5",
                "T6",
                "T7",
                "T8",
                "T9"
            };

            // The comparison is exact and case-sensitive. The list matches the official codes in
            // ConvertJerseyNrToInteger, without the empty entry.
            return l.Contains(jstr);
        }

        public static bool IsTeamOfficialFromInt(int jnr)
        {
            // -1 stands for an empty jersey and is not an official. Every value at -2 or below
            // counts, even ones with no code in ConvertJerseyNrToString.
            return jnr <= -2;
        }

        public static string SerializeLineupData(List<clsSinglePlayer> lineup)
        {
            // Only players with a positive jersey number are stored, so officials and empty rows
            // are left out. Each player kept must have a playerid, because .Value on an empty
            // nullable throws. The jersey is written from the integer, so leading zeros are
            // dropped.
            List<RosterData> lineup_data = lineup
                .Where(x => x.JerseyNumberInt > 0)
                .Select(x => new RosterData()
                {
                    playerid = x.playerid.Value,
                    positionAsString = x.positionAsString,
                    LineupLine = x.LineupLine,
                    playerJerseyNr = x.JerseyNumberInt.ToString()
                })
                .ToList();
            return JsonConvert.SerializeObject(lineup_data);
        }

        public static List<RosterData> DeserializeLineupData(string json)
        {
            try
            {
                // Malformed input or null input throws, and that is caught below, giving an empty
                // list. The JSON text "null" does not throw and returns null.
                return JsonConvert.DeserializeObject<List<RosterData>>(json);
            }
            catch
            {
                return new List<RosterData>();
            }
        }
    }

    /// <summary>
    /// One goal or penalty in the announcer feed. It carries the display data that
    /// CreateAnnouncerHtml needs, so it can print both kinds of event from one sorted list.
    /// </summary>
    public class AnncouncerAction
    {
        public string GameTimeMMSS { get; set; }
        
        /// <summary>
        /// This is the game time in seconds. It is the only sort key for the feed.
        /// </summary>
        public int GametimeSek { get; set; }
        public AnncouncerActionType ActionType { get; set; }
        /// <summary>
        /// Inserts a colon into the time text. Five characters are split 3+2, e.g. "12345" becomes
        /// "123:45"; any other length is split 2+2, e.g. "1930" becomes "19:30", so the text must
        /// have at least four characters.
        /// </summary>
        public string GametimeDotted
        {
            get
            {
                if (GameTimeMMSS.Length == 5)
                {
                    //penalty
                    return GameTimeMMSS.Substring(0, 3) + ":" + GameTimeMMSS.Substring(3, 2);
                }
                else
                {
                    //goal
                    return GameTimeMMSS.Substring(0, 2) + ":" + GameTimeMMSS.Substring(2, 2);
                }
            }
        }
        public string TeamName { get; set; }
        public string ForeColor { get; set; }
        public string BackColor { get; set; }
        public string Score { get; set; }
        public bool IsHomeTeam { get; set; }
        /// <summary>
        /// Holds the clsGoal or clsPenalty that matches ActionType. CreateAnnouncerHtml casts it
        /// back according to that type.
        /// </summary>
        public Object Action { get; set; }
    }
}
