/*
 * Turns a CompleteGameReport into one XML document with a <game> root, and defines the
 * e_grep.Gamereport data classes for game actions, game data, officials, shootout shots,
 * goalkeeper changes and goalkeeper statistics. WriteXmlData is the single serializer: it writes a
 * fixed sequence of sections, each produced by a private helper that reads one part of the report
 * and emits elements. In every section the home team becomes the "A" side and the away team the
 * "B" side. WriteToFile and WriteToFileAndReturnString only decide where that output goes. The
 * converter's only state is the Creator text, which is stamped into every document it writes.
 */
using LOSwebservice;
using Newtonsoft.Json;
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Text;
using System.Xml;

namespace ZallaRex
{
    /// <summary>
    /// Stateless apart from Creator, so one instance can convert many reports in turn; each call
    /// builds its output only from the report passed in.
    /// </summary>
    public class GameReportXmlConverterFromLos
    {
        /// <summary>
        /// Written verbatim into &lt;gamedata&gt;&lt;creator&gt; and read at every write, so
        /// changing it affects only documents written afterwards.
        /// </summary>
        public string Creator { get; set; }
        
        public GameReportXmlConverterFromLos(String creator = "<default creator>")
        {
            Creator = creator;
        }

        /// <summary>
        /// StringWriter reports UTF-16 as its Encoding, and XmlWriter copies the target writer's
        /// Encoding into the XML declaration; overriding it makes the returned string declare
        /// utf-8.
        /// </summary>
        private class Utf8StringWriter : StringWriter
        {
            public override Encoding Encoding
            {
                get { return Encoding.UTF8; }
            }
        }

        /**
          * Writes the GameReport to file and returns the XML as a string.
          */

        public string WriteToFileAndReturnString(CompleteGameReport gr, String fileName)
        {
            // The report is serialized twice by the same WriteXmlData: first to the file with
            // default XmlWriter settings, then again into memory. The returned string and the file
            // therefore hold the same elements, but gr is read twice.
            using (var writer = XmlWriter.Create(fileName))
            {
                WriteXmlData(writer, gr);
                writer.Flush();
                writer.Close();
            }

            using (var sw = new Utf8StringWriter())
            {
                using (var xmlStringWriter = XmlWriter.Create(sw))
                {
                    WriteXmlData(xmlStringWriter, gr);
                    xmlStringWriter.Flush();
                    xmlStringWriter.Close();
                }
                return sw.ToString();
            }
        }

        /// <summary>
        /// Same as the first half of WriteToFileAndReturnString, without building a string copy.
        /// </summary>
        public void WriteToFile(CompleteGameReport gr, String fileName) {
            using (var writer = XmlWriter.Create(fileName))
            {
                WriteXmlData(writer, gr);
                writer.Flush();
                writer.Close();
            }
        }

        /// <summary>
        /// The call order below fixes the element order inside &lt;game&gt;, and WriteStartDocument
        /// must come first so that the declaration precedes the root. The caller supplies the
        /// writer and must flush or close it. A writer that already holds a root element cannot
        /// take this second document.
        /// </summary>
        public void WriteXmlData(XmlWriter writer, CompleteGameReport gr) {
            writer.WriteStartDocument();
            writer.WriteStartElement("game");
            WriteGameData(writer, gr);
            WriteGameOfficials(writer, gr);
            WriteTeams(writer, gr);
            WriteGoals(writer, gr);
            WritePenalties(writer, gr);
            WriteGoalKeeperChanges(writer, gr);
            WriteShotsOnGoal(writer, gr);
            WriteComments(writer, gr);
            WriteLiveTime(writer, gr);
            WriteTimeouts(writer, gr);
            WriteGameTimes(writer, gr);
            WriteGWSOldFashionedWay(writer, gr);
            writer.WriteEndElement();
            writer.WriteEndDocument();
        }

        /// <summary>
        /// Each period's shots are written as "home:away", for example "12:9".
        /// </summary>
        private void WriteShotsOnGoal(XmlWriter writer, CompleteGameReport gr)
        {
            // Shot counts are read as integers from the two team objects; the same field pair is
            // read once per period.
            var home = gr.HomeTeam;
            var away = gr.AwayTeam;
            // Always emits exactly five <period> children (1, 2, 3, OVT, GWS), whether or not
            // overtime or a shootout was played. A period without shots shows "0:0".
            writer.WriteStartElement("shotsongoal");
            WriteShotsOnGoalPeriod(writer, "1", home.shotsOnGoalPer1, away.shotsOnGoalPer1);
            WriteShotsOnGoalPeriod(writer, "2", home.shotsOnGoalPer2, away.shotsOnGoalPer2);
            WriteShotsOnGoalPeriod(writer, "3", home.shotsOnGoalPer3, away.shotsOnGoalPer3);
            WriteShotsOnGoalPeriod(writer, "OVT", home.shotsOnGoalPerOVT, away.shotsOnGoalPerOVT);
            WriteShotsOnGoalPeriod(writer, "GWS", home.shotsOnGoalGWS, away.shotsOnGoalGWS);
            writer.WriteEndElement();
        }

        private void WriteShotsOnGoalPeriod(XmlWriter writer, String period, int homeShots,int awayShots)
        {
            // Produces one <period> element holding <periodnr> and <shots>, with the home count
            // always first.
            writer.WriteStartElement("period");
            writer.WriteElementString("periodnr", period);
            writer.WriteElementString("shots", String.Format("{0}:{1}", homeShots, awayShots));
            writer.WriteEndElement();
        }

        private void WriteComments(XmlWriter writer, CompleteGameReport gr) {
            // The comment text is copied as is; the writer escapes XML special characters.
            writer.WriteElementString("comments", gr.gamedata.comment);
        }

        private void WriteLiveTime(XmlWriter writer, CompleteGameReport gr) {
            writer.WriteElementString("livetime", gr.gamedata.currentGameTimeAsText);
        }

        private void WriteTimeouts(XmlWriter writer, CompleteGameReport gr)
        {
            // timeouta belongs to the home team and timeoutb to the away team, matching the A/B
            // convention used elsewhere.
            writer.WriteElementString("timeouta", gr.HomeTeam.timeoutTakenAt.ToString());
            writer.WriteElementString("timeoutb", gr.AwayTeam.timeoutTakenAt.ToString());
        }

        private void WriteGameTimes(XmlWriter writer, CompleteGameReport gr)
        {
            // These values are copied as already formatted strings with no parsing. All twelve
            // elements are written every time, so the OT and GWS start and end times appear even
            // for games that ended in regulation.
            writer.WriteElementString("gamestart", gr.gamedata.RealGameStart);
            writer.WriteElementString("gameend", gr.gamedata.RealGameEnd);
            writer.WriteElementString("start1st", gr.gamedata.RealStart1);
            writer.WriteElementString("end1st", gr.gamedata.RealEnd1);
            writer.WriteElementString("start2nd", gr.gamedata.RealStart2);
            writer.WriteElementString("end2nd", gr.gamedata.RealEnd2);
            writer.WriteElementString("start3rd", gr.gamedata.RealStart3);
            writer.WriteElementString("end3rd", gr.gamedata.RealEnd3);
            writer.WriteElementString("startOT", gr.gamedata.RealStartOT);
            writer.WriteElementString("endOT", gr.gamedata.RealEndOT);
            writer.WriteElementString("startGWS", gr.gamedata.RealStartGWS);
            writer.WriteElementString("endGWS", gr.gamedata.RealEndGWS);
        }

        /// <summary>
        /// The &lt;gws&gt; container is always written and stays empty when the report has no
        /// shootout shots.
        /// </summary>
        private void WriteGWSOldFashionedWay(XmlWriter writer, CompleteGameReport gr) {
            writer.WriteStartElement("gws");
            // These are running totals: each emitted line carries the shootout score after that
            // shot, not the score for that shot alone.
            int homeScore = 0, awayScore = 0;
            // OrderBy uses gwsShotOrder as its key and is stable, so shots with equal order keep
            // their list order. For example, order 1 home scores, 2 away misses and 3 away scores
            // yields gfga "1:0", "1:0" and "1:1".
            foreach (clsGameWinningShot shot in gr.gameWinningShots.OrderBy(o => o.gwsShotOrder))
            {

                if (shot.isHomeTeam)
                {
                    homeScore += shot.hasScored ? 1 : 0;
                }
                else
                {
                    awayScore += shot.hasScored ? 1 : 0;
                }

                WriteGWS(writer, shot, homeScore, awayScore);
            }
            
            writer.WriteEndElement();
        }

        /// <summary>
        /// Here a is the home running score and b the away running score, as passed in by
        /// WriteGWSOldFashionedWay.
        /// </summary>
        private void WriteGWS(XmlWriter writer, clsGameWinningShot shot, int a, int b)
        {
            writer.WriteStartElement("gwsline");
            // Only one of playerA and playerB is filled: the shooter goes in the column for the
            // shooter's own team, and the other column stays empty.
            writer.WriteElementString("playerA",shot.isHomeTeam?shot.player.ToString():"");
            writer.WriteElementString("playerB", shot.isHomeTeam ? "" : shot.player.ToString());
            // The goalie columns are crossed. A home shooter's goalie goes to gkB and an away
            // shooter's goalie goes to gkA, so each goalie appears under the team that goalie
            // plays for.
            writer.WriteElementString("gkA", shot.isHomeTeam ? "" : shot.goalie.ToString());
            writer.WriteElementString("gkB", shot.isHomeTeam ? shot.goalie.ToString() : "");
            writer.WriteElementString("gfga", String.Format("{0}:{1}", a, b));
            
            // shotOrder records the sort key, so a reader can rebuild the sequence without relying
            // on element order.
            writer.WriteElementString("shotOrder", shot.gwsShotOrder.ToString());
            writer.WriteEndElement();
        }

        private void WriteGoalKeeperChanges(XmlWriter writer, CompleteGameReport gr) {
            writer.WriteStartElement("GKchanges");
            // One <GKchange> per entry, in list order. gkA and gkB take the home and away jersey
            // strings unchanged.
            foreach (clsGKchange gkChange in gr.gkChanges) {
                writer.WriteStartElement("GKchange");
                // Unlike goals, whose time is formatted inline, the time here goes through the
                // same GameTime.SecToMMSS helper that penalties use.
                writer.WriteElementString("time", e_grep.Gamereport.GameTime.SecToMMSS(gkChange.gametime, ""));
                writer.WriteElementString("gkA", gkChange.jerseyNrHome);
                writer.WriteElementString("gkB", gkChange.jerseyNrAway);
                writer.WriteEndElement();

            }
            writer.WriteEndElement();
        }
        private void WritePenalties(XmlWriter writer, CompleteGameReport gr) {
            writer.WriteStartElement("penaltiesA");
            // The two filters split the list by isHomeTeam, so every penalty lands in exactly one
            // of the two blocks. List order is kept inside each block.
            WriteTeamPenalties(writer, gr.penalties.Where(p=>p.isHomeTeam));
            writer.WriteEndElement();
            writer.WriteStartElement("penaltiesB");
            WriteTeamPenalties(writer, gr.penalties.Where(p=>p.isHomeTeam == false));
            writer.WriteEndElement();
        }
        private void WriteTeamPenalties(XmlWriter writer, IEnumerable<clsPenalty> penalties)
        {
            foreach (clsPenalty penalty in penalties) {
                WritePenalty(writer, penalty);
            }
        }
        private void WritePenalty(XmlWriter writer, clsPenalty penalty) {
            writer.WriteStartElement("penalty");
            // Contains needs a non-null penaltyType. A value holding ';' is split so that the text
            // before the first ';' becomes <offence> and the text after it becomes <extra6>. For
            // example, "HOOK;X" gives offence "HOOK" and extra6 "X". Any text after a second ';'
            // is dropped, and without ';' extra6 stays empty.
            string offence = penalty.penaltyType;
            string extra6 = "";
            if (offence.Contains(";"))
            {
                string[] parts = offence.Split(';');
                offence = parts[0];
                extra6 = parts[1];
            }
            // The offence time and the penalty start and end times all use SecToMMSS, so they
            // share one time format.
            writer.WriteElementString("time", e_grep.Gamereport.GameTime.SecToMMSS(penalty.gametime, ""));
            writer.WriteElementString("player", penalty.offender.ToString());
            writer.WriteElementString("pim", penalty.pim.ToString());
            writer.WriteElementString("offence", offence);
            writer.WriteElementString("start", e_grep.Gamereport.GameTime.SecToMMSS(penalty.starttime, ""));
            writer.WriteElementString("end", e_grep.Gamereport.GameTime.SecToMMSS(penalty.endtime, ""));
            // The servedBy value is written under the generic element name extra5.
            writer.WriteElementString("extra5", penalty.servedBy.ToString());
            writer.WriteElementString("timestamp", penalty.timestamp.ToString());
            writer.WriteElementString("extra6", extra6);
            writer.WriteEndElement();
            
        }
        private void WriteGoals(XmlWriter writer, CompleteGameReport gr) {
            writer.WriteStartElement("goalsA");
            // As with penalties, scoredByHomeTeam splits the goals into goalsA and goalsB, and
            // each goal appears exactly once.
            WriteTeamGoals(writer, gr.goals.Where(g => g.scoredByHomeTeam));
            writer.WriteEndElement();
            writer.WriteStartElement("goalsB"); 
            WriteTeamGoals(writer, gr.goals.Where(g => g.scoredByHomeTeam == false));
            writer.WriteEndElement();
        }
        private void WriteTeamGoals(XmlWriter writer, IEnumerable<clsGoal> goals)
        {
            foreach (clsGoal goal in goals)
            {
                WriteGoals(writer, goal);
            }
        }
        /// <summary>
        /// This overload shares its name with the report-level WriteGoals; overload resolution by
        /// the clsGoal parameter picks this one, which writes a single &lt;goal&gt;.
        /// </summary>
        private void WriteGoals(XmlWriter writer, clsGoal goal) {

            writer.WriteStartElement("goal");
            writer.WriteElementString("goalnr", goal.goalnr.ToString());
            // Whole minutes and remaining seconds are each padded to two digits with no separator.
            // For example, gametime 754 gives 12 and 34, so "1234". Past 99 minutes the minute
            // part grows to three digits.
            var tempTime = (goal.gametime / 60).ToString("00") + (goal.gametime % 60).ToString("00");
            writer.WriteElementString("time", tempTime);
            writer.WriteElementString("player", goal.scoredBy.ToString());
            writer.WriteElementString("assist", goal.assistBy.ToString());
            writer.WriteElementString("assist2", goal.assist2By.ToString());
            writer.WriteElementString("gamestrength", goal.gameStrength.ToString());
            // A penalty shot takes precedence: a goal flagged both PS and EN is written as "PS".
            // Neither flag gives an empty element.
            writer.WriteElementString("special", (goal.isPShot ? "PS" : (goal.isEmptyNet ?"EN" : "")));
            // p1 to p6 come from the pp fields and n1 to n6 from the np fields, each written in
            // field order with no filtering of empty values.
            writer.WriteElementString("p1", goal.pp1.ToString());
            writer.WriteElementString("p2", goal.pp2.ToString());
            writer.WriteElementString("p3", goal.pp3.ToString());
            writer.WriteElementString("p4", goal.pp4.ToString());
            writer.WriteElementString("p5", goal.pp5.ToString());
            writer.WriteElementString("p6", goal.pp6.ToString());
            writer.WriteElementString("n1", goal.np1.ToString());
            writer.WriteElementString("n2", goal.np2.ToString());
            writer.WriteElementString("n3", goal.np3.ToString());
            writer.WriteElementString("n4", goal.np4.ToString());
            writer.WriteElementString("n5", goal.np5.ToString());
            writer.WriteElementString("n6", goal.np6.ToString());
            // The goal's extra1 and extra2 fields are written under the element names extra3 and
            // extra4.
            writer.WriteElementString("extra3", goal.extra1);
            writer.WriteElementString("extra4", goal.extra2);
            writer.WriteElementString("timestamp", goal.timestamp.ToString());
            writer.WriteEndElement();            
        }
        private void WriteTeams(XmlWriter writer, CompleteGameReport gr) {
            // Home players go under playersA and away players under playersB. Each list is written
            // in its stored order.
            writer.WriteStartElement("playersA");
            WriteTeamPlayers(writer, gr.playersHome);
            writer.WriteEndElement();
            writer.WriteStartElement("playersB");
            WriteTeamPlayers(writer, gr.playersAway);
            writer.WriteEndElement();
        }

        /// <summary>
        /// Translates function codes from the report into the element text used in
        /// &lt;gofunction&gt;. Lookups are exact and case-sensitive, and any code not listed here
        /// is written unchanged.
        /// </summary>
        private static readonly Dictionary<String, String> GO_FUNCTIONS = new Dictionary<string, string>()
        {
            {"REF1","referee1"},
            {"REF2","referee2"},
            {"LINESMAN1","linesman1"},
            {"LINESMAN2","linesman2"},
            {"GOALJUDGE1","goaljudge1"},
            {"GOALJUDGE2","goaljudge2"},
            {"VIDEOGOALJUDGE","videogoaljudge"},
            {"SCOREKEEPER","scorekeeper"},
            {"TIMEKEEPER" , "timekeeper"},
            {"MEDICALSTAFF","medicalstaff"},
            {"GAMESUPERVISOR","gamesupervisor"},
            {"GAMESUPERVISORAIDES","gamesupervisoraides"},
            {"TMANAGERHOME","tmanagerA"},
            {"HEADCOACHHOME","hcoachA"},
            {"ASSCOACHHOME" , "acoachA"},
            {"TMANAGERAWAY","tmanagerB"},
            {"HEADCOACHAWAY","hcoachB"},
            {"ASSCOACHAWAY" , "acoachB"},
            {"PENBENCHA","penaltyBenchAttendantA"},
            {"PENBENCHB","penaltyBenchAttendantB"},
            {"COMMERCIALPERMITHOME","commercialPermitA"},
            {"COMMERCIALPERMITAWAY","commercialPermitB"}
        };

        private void WriteGameOfficials(XmlWriter writer, CompleteGameReport gr) {
            writer.WriteStartElement("gameofficials");
            foreach (var go in gr.gameOfficials) {
                String functionName = go.functionName;
                // Both ContainsKey and the indexer need a non-null functionName, since Dictionary
                // rejects null keys.
                if (GO_FUNCTIONS.ContainsKey(functionName))
                    functionName = GO_FUNCTIONS[functionName];
                writer.WriteStartElement("gameofficial");
                writer.WriteElementString("gofunction", functionName);
                
                // Last name, first name, nation and number are joined with single spaces, skipping
                // null or empty parts. For example, parts "A", "B", null and "7" give "A B 7", so
                // no double spaces appear.
                var segments = new String[]{go.personName, go.personFirstName, go.personNationOlympic, go.goffNr};
                writer.WriteElementString("name", String.Join(" ", segments.Where(s=>!String.IsNullOrEmpty(s)))); 
                // The separate name elements are written only when non-empty, so a missing part is
                // absent from the output rather than an empty element.
                if (!String.IsNullOrEmpty(go.personName))
                    writer.WriteElementString("lastname",go.personName);
                if (!String.IsNullOrEmpty(go.personFirstName))
                    writer.WriteElementString("firstname", go.personFirstName);
                if (!String.IsNullOrEmpty(go.personNationOlympic))
                    writer.WriteElementString("nationolympic", go.personNationOlympic);
                if (!String.IsNullOrEmpty(go.goffNr))
                    writer.WriteElementString("goffnr", go.goffNr);

                writer.WriteEndElement();
            
            }
            writer.WriteEndElement();
        }

        private void WriteGameData(XmlWriter writer, CompleteGameReport gr) {
            writer.WriteStartElement("gamedata");
            // Home is teama and away is teamb here too. The short names and ids follow the same
            // A/B rule.
            writer.WriteElementString("creator", Creator);
            writer.WriteElementString("gamename", gr.gamedata.gamename);
            writer.WriteElementString("gameid", gr.gamedata.gameid.ToString());
            writer.WriteElementString("teama", gr.HomeTeam.teamName);
            writer.WriteElementString("teamb", gr.AwayTeam.teamName);
            writer.WriteElementString("teamashort", gr.HomeTeam.teamShortName);
            writer.WriteElementString("teambshort", gr.AwayTeam.teamShortName);
            writer.WriteElementString("teamaid", gr.HomeTeam.teamid.ToString());
            writer.WriteElementString("teambid", gr.AwayTeam.teamid.ToString());
            writer.WriteElementString("eventname", gr.gamedata.eventName);
            writer.WriteElementString("venuename", gr.gamedata.venueNameOnGR);
            // Date and begin time both come from the scheduled start, as a yyyy-MM-dd date and a
            // 24-hour HH:mm time, not from the real start strings.
            writer.WriteElementString("gamedate", gr.gamedata.ScheduledGameStart.ToString("yyyy-MM-dd"));
            writer.WriteElementString("begintime", gr.gamedata.ScheduledGameStart.ToString("HH:mm"));
            // Attendance is a Nullable<int>, and ToString on an empty nullable returns an empty
            // string, so an unknown attendance gives an empty element.
            writer.WriteElementString("spectators", gr.gamedata.Attendance.ToString());
            // Integer division turns seconds into whole minutes and drops any remainder. For
            // example, 1200 gives "20" and 90 gives "1". The overtime length follows the same
            // rule.
            writer.WriteElementString("periodlength", (gr.gamedata.periodLengthSec / 60).ToString());
            writer.WriteElementString("periodnum", gr.gamedata.periodNum.ToString());
            writer.WriteElementString("overtimelength", (gr.gamedata.overtimeLengthSec / 60).ToString());
            writer.WriteElementString("overtimenum", gr.gamedata.overtimeNum.ToString());
            writer.WriteEndElement();
        }

        private void WriteTeamPlayers(XmlWriter writer, List<clsSinglePlayer> playerList) {
            foreach (var player in playerList) {
                WriteSinglePlayer(writer, player);
            }
        }

        private void WriteSinglePlayer(XmlWriter writer, clsSinglePlayer player) {
            writer.WriteStartElement("player");
            // Faceoffs won go to extra1, and extra2 holds faceoffs lost, found as attempts minus
            // wins. For example, 10 attempts and 6 wins give extra2 4. When attempts are 0, extra2
            // is 0 whatever the win count.
            var extra1 = player.faceoffSuccess;
            var extra2 = player.faceoffOpp == 0 ? 0 : player.faceoffOpp - extra1;
            writer.WriteElementString("jerseynr", String.Format( "{0}", player.playerJerseyNr));
            writer.WriteElementString("altjerseynr", String.Format("{0}", player.playerAlternativeJerseyNr));
            writer.WriteElementString("licensenr", player.gameLicenseID);
            // The name and captain fields fall back to "" so that null values still produce an
            // element.
            writer.WriteElementString("name1", player.lastName ?? "");
            writer.WriteElementString("name2", player.firstName ?? "");
            writer.WriteElementString("captain", player.captain ?? "");
            writer.WriteElementString("position", player.positionAsString);
            writer.WriteElementString("line", player.LineupLine.ToString());
            writer.WriteElementString("sog", player.shotsOnGoal.ToString());
            // An unset birth date (the DateTime default) gives an empty element. Any other date is
            // written with the parameterless ToString, which follows the current culture.
            writer.WriteElementString("birthdate", player.dateOfBirth == default(DateTime) ? "" : player.dateOfBirth.ToString());
            writer.WriteElementString("extra1", extra1.ToString());
            writer.WriteElementString("extra2", extra2.ToString());
            // Only the exact value 1 marks a starter as "Y"; any other value leaves the element
            // empty.
            writer.WriteElementString("startingsix", player.isStartingPlayer == 1 ? "Y" : "");
            writer.WriteElementString("id", player.playerid.ToString());
            writer.WriteEndElement();
        }

    }

    /// <summary>
    /// Plain holder of three optional text properties with no behavior.
    /// </summary>
    public class JsonExtensionObject
    {
        public String Comment { get; set; }
        public string DivisionSuffixname { get; set; }
        public string Promoter { get; set; }
    }
}

namespace e_grep.Gamereport
{
        /// <summary>
        /// One recorded game action on a 600 by 300 coordinate grid, with its team, time in
        /// milliseconds and type codes. It also derives a display line, a distance in meters and a
        /// scoring zone from those values.
        /// </summary>
        [Serializable()]
        [System.Runtime.Serialization.DataContract()]
        public class clsAction
        {

            /// <summary>
            /// Fields marked DataMember are part of the data contract. currentScore below has no
            /// such mark, so DataContractSerializer leaves it out.
            /// </summary>
            [System.Runtime.Serialization.DataMember()]
            public int id;
            [System.Runtime.Serialization.DataMember()]
            public int xp;
            [System.Runtime.Serialization.DataMember()]
            public int yp;
            [System.Runtime.Serialization.DataMember()]
            public string actiontype;
            [System.Runtime.Serialization.DataMember()]
            public int subtype;
            [System.Runtime.Serialization.DataMember()]
            public int shottype;
            [System.Runtime.Serialization.DataMember()]
            public int team;
            [System.Runtime.Serialization.DataMember()]
            public int gametimeMS;
            [System.Runtime.Serialization.DataMember()]
            public bool withError;
            [System.Runtime.Serialization.DataMember()]
            public int playeridHome;
            [System.Runtime.Serialization.DataMember()]
            public int playeridAway;
            [System.Runtime.Serialization.DataMember()]
            public bool aPlayedLeft;
            [System.Runtime.Serialization.DataMember()]
            public double PLAYFIELD_LONGSIDE_METERS;
            [System.Runtime.Serialization.DataMember()]
            public double PLAYFIELD_SHORTSIDE_METERS;
            [System.Runtime.Serialization.DataMember()]
            public bool hasVideo;
            [System.Runtime.Serialization.DataMember()]
            public int GoalNetAreaAsForward;
            public String currentScore = "";

            /// <summary>
            /// gametime is stored as gametimeMS. Every action built here starts with withError true
            /// and both player ids 0. GoalNetAreaAsForward is not set and keeps its default of 0.
            /// </summary>
            public clsAction(int id, string actiontype, int xp, int yp, int team, int gametime, bool aPlayedLeft, double longside, double shortside, int defaultSubtype, bool hasVideo, int shottype)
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
                PLAYFIELD_LONGSIDE_METERS = longside;
                PLAYFIELD_SHORTSIDE_METERS = shortside;
                this.hasVideo = hasVideo;
                currentScore = "";
            }
            /// <summary>
            /// Parameterless constructor for serializers. All fields keep their defaults except
            /// currentScore, which starts as "".
            /// </summary>
            public clsAction() { }

            /// <summary>
            /// A fixed-width text line computed on each read. DataContractSerializer includes
            /// private members marked DataMember, so the line is serialized, and the empty setter
            /// discards it when deserialized.
            /// </summary>
            [System.Runtime.Serialization.DataMember()]
            private string displayedtype
            {
                get
                {

                    // The format "##.00m" gives two decimals and a trailing literal m. For
                    // example, 7.456 becomes "7.46m" (5 characters), so distpad is 1 and the
                    // distance ends in a 6-character column.
                    var dist = internalgdist().ToString("##.00m");
                    var distpad = 6 - dist.Length;
                    var idStr = id.ToString("0000");
                    var indicator = directionIndicator();
                    var team = this.team == 0 ? "A" : "B";
                    var at = FormatActionType();
                    var st = FormatShotType();
                    var video = hasVideo ? "V" : " ";
                    // p1 pads the action text to a common column. For example, actiontype "SHOT"
                    // (4), formatted "SAVE" (4) and an empty score give 15 - 8 = 7 spaces.
                    var p1 = 15 - at.Length - actiontype.Length - currentScore.Length;
                    var p2 = 7 - st.Length;
                    var error = withError ? "[inc.]" : "";

                    

                    // Reading order of the line: mm:ss, the four-digit id, the video flag, the
                    // team letter with its direction arrow, the raw and formatted action type, the
                    // score, the shot type, the distance, then "[zone>net area]" and "[inc.]"
                    // while withError is set.
                    return ms2mmss(this.gametimeMS) + " " + idStr + " " + video + " " + team + indicator + " " +
                        actiontype + " " + at + currentScore + new string(' ', p1) + st + new string(' ', p2 + distpad) + dist + 
                        " [" + this.scoringZoneSeenFromGK + ">" + this.GoalNetAreaAsForward.ToString() +"]" +error;
                }
                set
                {

                }
            }

            private String directionIndicator()
            {
                // Returns ">" for team 0 with aPlayedLeft, or for any non-zero team without it,
                // and "<" for the other two cases.
                return  ((this.team == 0 && this.aPlayedLeft) || (this.team != 0 && !this.aPlayedLeft)) ? ">" : "<";
            }
            private String FormatActionType()
            {
                // Maps the type and subtype pair to a label. For SHOT, 0 is MISS, 2 is BLOCKED, 3
                // is GOAL--, and any other value (such as 1) is SAVE. For HIT, 0 is CLEAN and any
                // other value is PENALTY. For P-SHOT, 0 is MISSED and any other value is GOAL--.
                // Unknown action types give "".
                switch (actiontype)
                {
                    case "SHOT":
                        switch (subtype)
                        {
                            case 0://MISS
                                return "MISS";
                            case 2://BLOCKED
                                return "BLOCKED";
                            case 3://GOAL
                                return "GOAL--";
                            default:
                                return "SAVE";
                        }
                    case "HIT":
                        switch (subtype)
                        {
                            case 0://CLEAN
                                return "CLEAN";
                            default:
                                return "PENALTY";
                        }
                    case "P-SHOT":
                        switch (subtype)
                        {
                            case 0://MISSED
                                return "MISSED";
                            default:
                                return "GOAL--";
                        }

                    default:
                        return "";

                }

            }
            private String FormatShotType()
            {
                // Codes 1 to 4 name the shot style. Any other code, including 0, gives "", which
                // leaves only padding in that column.
                switch (shottype)
                {
                    case 1:
                        return "SLAP";
                    case 2:
                        return "B-HAND";
                    case 3:
                        return "TIPIN";
                    case 4:
                        return "WRIST";
                    default:
                        return "";
                }
            }
            
            private String ms2mmss(int value)
            {
                // Integer division drops the milliseconds, and minutes are not wrapped into hours.
                // For example, 754999 gives 754 seconds, which is "12:34", and 6000000 gives
                // "100:00".
                value = value / 1000;
                var mm = value / 60;
                var ss = value % 60;
                string s_mm = mm.ToString();
                if (mm < 10)
                    s_mm = "0" + s_mm;
                string s_ss = ss.ToString();
                if (ss < 10)
                    s_ss = "0" + s_ss;

                return s_mm + ":" + s_ss;
            }

            private double internalgdist()
            {
                // The y target is the middle of the short side, and the x target lies 4 meters in
                // from whichever end the code picks. Only team value 1 counts as the second side
                // here, while directionIndicator treats every non-zero value that way.
                var angleHalf = PLAYFIELD_SHORTSIDE_METERS / 2;
                var target = (this.team == 0 && this.aPlayedLeft || this.team == 1 && !this.aPlayedLeft) ?
                    PLAYFIELD_LONGSIDE_METERS - 4 : 4;

                // Grid coordinates are scaled to meters: x over 600 times the long side, y over
                // 300 times the short side. For example, with 60 by 30 meters, team 0 and
                // aPlayedLeft, the target is (56, 15), and xp 540, yp 150 gives (54, 15), a
                // distance of 2.0.
                var totalx = (double)this.xp / 600.0 * PLAYFIELD_LONGSIDE_METERS - target;
                var totaly = (double)this.yp / 300.0 * PLAYFIELD_SHORTSIDE_METERS - angleHalf;

                return Math.Sqrt(totalx * totalx + totaly * totaly);
            }
            [System.Runtime.Serialization.DataMember()]
            public int scoringZoneSeenFromGK
            {
                // Returns a zone from 0 to 9. The if chain is checked in order and the first match
                // wins, so a yp between 40 and 79 falls into a "top" zone before the side tests
                // run. Points that match no band reach the crossbar split into 1, 2 or 3.
                get {
                var slope = -0.8524590163934426;
                var slopeCrossbar = -slope;
                // The result flags which of the two branches below applies: aPlayedLeft with team
                // 1, or not aPlayedLeft with team 0. Any team value other than 0 or 1 always takes
                // the second branch.
                var longgoal =  ((aPlayedLeft == true) && (team == 1)) || (aPlayedLeft == false) && (team == 0);

                if (longgoal)
                {
                    if (xp < 40) // Farther away than goalNet zone.
                        return 0;
                    else if (yp < 80 && xp > 200) // top left outside the zone
                        return 7;
                    else if (yp < 80 && xp > 107 && xp <= 200) // top left inside the zone
                        return 4;
                    else if (yp >= 40 && yp <= 220 && xp > 200) // side left outside the zone
                        return 8;
                    else if (yp >= 40 && yp <= 220 && xp > 107 && xp <= 200) //side left inside the zone
                        return 5;
                    else if (yp > 220 && xp > 200) //BL outside zone
                        return 9;
                    else if (yp > 220 && xp > 107 && xp <= 200) //BL inside zone
                        return 6;
                    else
                    { //Inside the crossbar region

                        // Two sloped lines split the remaining area. For example, xp 60 and yp 100
                        // give -32 < floor(-17.05) = -18, so the zone is 1. With yp 150 the point
                        // passes both tests and the zone is 2.
                        if ((yp - 132) < Math.Floor(slope * (xp - 40.0)))
                            return 1;
                        else if ((yp - 168) > Math.Floor(slopeCrossbar * (xp - 40.0)))
                            return 3;
                        else
                            return 2;
                    }

                }
                else {
                    // This branch mirrors the first around the other end: the x limits are 560,
                    // 400 and 493, and the top and bottom zone numbers are swapped.
                    if (xp > 560) // Farther away than goalNet zone
                        return 0;
                    else if (yp < 80 && xp < 400) // top left outside the zone
                        return 9;
                    else if (yp < 80 && xp >= 400 && xp < 493) // top left inside the zone
                        return 6;
                    else if (yp >= 40 && yp <= 220 && xp < 400) // side left outside the zone
                        return 8;
                    else if (yp >= 40 && yp <= 220 && xp >= 400 && xp < 493) //side left inside the zone
                        return 5;
                    else if (yp > 220 && xp < 400) //BL outside zone
                        return 7;
                    else if (yp > 220 && xp >= 400 && xp < 493) //BL inside zone
                        return 4;
                    else
                    { //Inside the crossbar region
                       
                        // For example, xp 520 and yp 150 give 70 against floor(23.01) = 23 and -70
                        // against floor(-23.01) = -24. Neither test holds, so the zone is 2.
                        if ((yp - 80) < Math.Floor(slopeCrossbar * (xp - 493)))
                            return 3;
                        else if ((yp - 220) > Math.Floor(slope * (xp - 493)))
                            return 1;
                        else
                            return 2;
                    }

                }
                }
                // The empty setter discards values written by serializers or callers, so the zone
                // is always recomputed from xp, yp, team and aPlayedLeft.
                set { }
            }
        }

        /// <summary>
        /// Game-level header data read by the converter: names, ids, scheduled and real times as
        /// strings, period settings in seconds, and rink size.
        /// </summary>
        [Serializable()]
        [System.Runtime.Serialization.DataContract()]
        public class clsGamedata
        {

            public System.String createdBy;
            public System.String gamename;
            public int divisionID;
            public int gameid;
            public System.String eventName;
            public System.String venueNameOnGR;
            public int venueID;
            public System.DateTime ScheduledGameStart;
            public System.String RealGameStart;
            public System.String RealGameEnd;
            public System.Nullable<int> Attendance;
            public System.String currentGameTime;
            public int currentPeriod;
            public string lastActionGameTimeAsMMSS;
            public String currentGameTimeAsText;
            public System.String comment;
            public string divisionSuffixname;
            public string promoter;
            /// <summary>
            /// Lengths are kept in seconds; the converter writes them as whole minutes.
            /// </summary>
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
            public int GwsShots { get; set; }
            /// <summary>
            /// True for any non-zero shot count, negative values included.
            /// </summary>
            public bool hasGWS { get => GwsShots != 0; }

            /// <summary>
            /// Each read returns the current clock ticks rather than a stored value, and
            /// assignments are discarded. Obsolete makes the compiler warn at each use.
            /// </summary>
            [Obsolete]
            public long getTimestamp { get { return System.DateTime.Now.Ticks; } set { } }
        }

        /// <summary>
        /// One official or staff entry. functionName holds a code that the converter maps through
        /// GO_FUNCTIONS.
        /// </summary>
        [Serializable()]
        [System.Runtime.Serialization.DataContract()]
        public class clsGameOfficial
        {

            public string functionName;
            public string fullPersonName;
            public string personName;
            public string personFirstName;
            public string personNationOlympic { get; set; }
            public string goffNr { get; set; }
            public string goffPwd;

            public clsGameOfficial() { }

            /// <summary>
            /// This constructor fills personName and fullPersonName with the same value, and leaves
            /// the first name, nation, number and goffPwd null.
            /// </summary>
            public clsGameOfficial(string funcName, string persName)
            {
                this.functionName = funcName;
                this.personName = persName;
                this.fullPersonName = persName;
            }

            /// <summary>
            /// This constructor sets goffPwd to "" but leaves fullPersonName null; the six-argument
            /// constructor sets both.
            /// </summary>
            public clsGameOfficial(string funcName, string persName, string persFirstName, string persNationOlympic, string goNr)
            {
                this.functionName = funcName;
                this.personName = persName;
                this.goffNr = goNr;
                this.goffPwd = "";
                this.personFirstName = persFirstName;
                this.personNationOlympic = persNationOlympic;
            }

            public clsGameOfficial(string funcName, string persName, string persFirstName, string persNationOlympic, string goNr, string fullPersName)
            {
                this.functionName = funcName;
                this.personName = persName;
                this.fullPersonName = fullPersName;
                this.goffNr = goNr;
                this.goffPwd = "";
                this.personFirstName = persFirstName;
                this.personNationOlympic = persNationOlympic;

            }
        }

        /// <summary>
        /// One shootout attempt. The player and goalie are numbers, and hasScored feeds the running
        /// score in the converter.
        /// </summary>
        [Serializable()]
        [System.Runtime.Serialization.DataContract()]
        public class clsGameWinningShot : IComparable<clsGameWinningShot>
        {

            [System.Runtime.Serialization.DataMember()]
            public int id;
            [System.Runtime.Serialization.DataMember()]
            public bool isHomeTeam;
            [System.Runtime.Serialization.DataMember()]
            public int player;
            [System.Runtime.Serialization.DataMember()]
            public bool hasScored;
            [System.Runtime.Serialization.DataMember()]
            public int goalie;
            [System.Runtime.Serialization.DataMember()]
            public int gwsShotOrder;


            /// <summary>
            /// Ordering uses gwsShotOrder alone, so two shots with the same order compare as equal
            /// whatever their team or result.
            /// </summary>
            public int CompareTo(clsGameWinningShot other)
            {
                return gwsShotOrder.CompareTo(other.gwsShotOrder);
            }
        }


        /// <summary>
        /// One goalkeeper change. The home and away jerseys are strings, so either side may be
        /// empty.
        /// </summary>
        [Serializable()]
        [System.Runtime.Serialization.DataContract()]
        public class clsGKchange
        {
            public System.DateTime timestamp;

            public GameTime gametime { get; set; }
            public string jerseyNrHome { get; set; }
            public string jerseyNrAway { get; set; }
        }


        /// <summary>
        /// Playing time and goals against for one goalkeeper, with isHome marking the side.
        /// </summary>
        [Serializable()]
        [System.Runtime.Serialization.DataContract()]
        public class clsGkRecord
        {

            [System.Runtime.Serialization.DataMember()]
            public int goalKeeper;
            [System.Runtime.Serialization.DataMember()]
            public bool isHome;
            [System.Runtime.Serialization.DataMember()]
            public int secondsPlayed;
            [System.Runtime.Serialization.DataMember()]
            public int goalsAgainst;
        }

        /// <summary>
        /// Saves per period, split by home and away and by primary, secondary and emergency
        /// goalkeeper.
        /// </summary>
        [Serializable()]
        [System.Runtime.Serialization.DataContract()]
        public class clsGkSave
        {
            public string period { get; set; }
            public int primaryGkHomeSaves { get; set; }
            public int secondaryGkHomeSaves { get; set; }
            public int emergencyGkHomeSaves { get; set; }
            public int primaryGkAwaySaves { get; set; }
            public int secondaryGkAwaySaves { get; set; }
            public int emergencyGkAwaySaves { get; set; }
        }
}
