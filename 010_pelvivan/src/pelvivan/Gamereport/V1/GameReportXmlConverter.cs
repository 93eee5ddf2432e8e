/*
 * Converts a CompleteGameReport to and from an XML game report whose root element is game. Writing
 * goes through WriteXmlData, which emits one section after another. The two public write methods
 * only choose the target: a file, or a UTF-8 string as well. Reading parses a string or takes an
 * XmlDocument, finds the game element and fills a new report section by section with XPath
 * lookups. The shootout lines are the one place where the reader derives a value from the order of
 * elements. Small static helpers turn missing or malformed text into defaults, and the
 * match-format fallbacks set in the constructor are used only when reading.
 */
using pelvivan.Game;
using pelvivan.GameBase;
using pelvivan.Team;
using EvsaRen;
using System;
using System.Collections.Generic;
using System.Linq;
using System.Text;
using System.Text.RegularExpressions;
using System.Xml;

namespace pelvivan.Gamereport.V1
{
    /// <summary>
    /// Keeps no per-report state between calls: the constructor sets only Creator and the
    /// match-format fallbacks, so one instance can write and read any number of reports.
    /// </summary>
    public class GameReportXmlConverter
    {
        /// <summary>
        /// Written into gamedata/creator on every write; ReadGameData does not read it back, so a
        /// read report carries no creator.
        /// </summary>
        public string Creator { get; set; }
        /// <summary>
        /// Fallback match format used only by ReadGameData, when the matching gamedata element is
        /// missing or not an integer: period and overtime length in minutes, number of periods and
        /// overtimes, and shootout shots. Without settings, a report lacking periodlength gets 20 ×
        /// 60 = 1200 seconds.
        /// </summary>
        private int DEFAULT_PERIOD_LENGTH = 20;
        private int DEFAULT_PERIOD_NUM = 3;
        private int DEFAULT_OVT_LENGTH = 5;
        private int DEFAULT_OVT_NUM = 1;
        private int DEFAULT_GWS_SHOTS = 3;

        /// <summary>
        /// With settings given, all five fallbacks are copied from it; with null the field
        /// initialisers stay in force. The creator parameter falls back to a placeholder text.
        /// </summary>
        public GameReportXmlConverter(GameSettings settings = null, string creator = "<default creator>")
        {
            Creator = creator;
            if (settings != null)
            {
                DEFAULT_PERIOD_LENGTH = settings.PERIOD_LENGTH;
                DEFAULT_PERIOD_NUM = settings.PERIOD_NUM;
                DEFAULT_OVT_LENGTH = settings.OVT_LENGTH;
                DEFAULT_OVT_NUM = settings.OVT_NUM;
                DEFAULT_GWS_SHOTS = settings.GWS_SHOTS;
            }
        }

        #region  Write Game Report

        #region Public Methhoden

        /// <summary>
        /// Als Backup die Datei lokal speichern und den GameReport
        /// zusätzlich als XML-String zurückgeben.
        /// </summary>
        /// <returns>Den GameReport als XML-String</returns>
        public string WriteToFileAndReturnString(CompleteGameReport gr, string fileName)
        {
            // First pass: the report is written to the file. XmlWriter.Create with a path creates
            // the file or overwrites an existing one.
            using (var writer = XmlWriter.Create(fileName))
            {
                WriteXmlData(writer, gr);
                writer.Flush();
                writer.Close();
            }
            // Second, separate pass over the same report into memory; the file and the returned
            // string come from two independent calls to WriteXmlData.
            using (var sw = new Utf8StringWriter())
            {
                // Utf8StringWriter reports UTF-8 as its encoding, so the XML declaration in the
                // returned string names utf-8 instead of the UTF-16 a plain StringWriter would
                // give.
                using (var writer = XmlWriter.Create(sw))
                {
                    WriteXmlData(writer, gr);
                    writer.Flush();
                    writer.Close();
                }
                // Read only after the inner writer has been disposed, so all buffered output is
                // already in the StringWriter.
                return sw.ToString();
            }
        }

        /// <summary>
        /// Funktion zur Erstellung einer XML-Game-Report Datei.
        /// </summary>
        public void WriteToFile(CompleteGameReport gr, string fileName)
        {
            // A single pass straight to the file, with the same flush-and-close order as the
            // backup method.
            using (var writer = XmlWriter.Create(fileName))
            {
                WriteXmlData(writer, gr);
                writer.Flush();
                writer.Close();
            }
        }

        #endregion

        #region Private Methoden

        /// <summary>
        /// Emits the whole document into any XmlWriter. The caller owns the writer and must flush
        /// and close it, as both public write methods do. Each helper writes its own wrapper
        /// element, so a new section belongs between the game start element and the final
        /// WriteEndElement. The call order below fixes the order of sections in the output.
        /// </summary>
        public void WriteXmlData(XmlWriter writer, CompleteGameReport gr)
        {
            writer.WriteStartDocument();
            writer.WriteStartElement("game");
            WriteGameData(writer, gr);
            WriteGameOfficials(writer, gr);
            WriteTeams(writer, gr);
            WriteTeamInformation(writer, gr);
            WriteGoals(writer, gr);
            WritePenalties(writer, gr);
            WriteGoalKeeperRecords(writer, gr);
            WriteGoalKeeperChanges(writer, gr);
            WriteShotsOnGoal(writer, gr);
            WriteSaves(writer, gr);
            WriteComments(writer, gr);
            WriteLiveTime(writer, gr);
            WriteTimeouts(writer, gr);
            WriteGameTimes(writer, gr);
            WriteGWSOldFashionedWay(writer, gr);
            WriteZusatzmeldungen(writer, gr);
            writer.WriteEndElement();
            writer.WriteEndDocument();
        }
        #endregion

        #endregion

        #region Read Game Report

        /// <summary>
        /// Einlesen eines Game Reportes aus einem XML-Dokument
        /// von einem String.
        /// </summary>
        /// <param name="xmlData">Die Daten des GameReports als String</param>
        /// <returns>Das CompleteGameReport-Objekt mit allen Informationen.</returns>
        public CompleteGameReport ReadGameReport(string xmlData)
        {
            // LoadXml throws XmlException on malformed text; nothing here catches it, so the
            // exception reaches the caller.
            XmlDocument x = new XmlDocument();
            x.LoadXml(xmlData);
            return ReadGameReport(x);
        }

        /// <summary>
        /// Einlesen eines Game Reports aus einem XmlDocument.
        /// </summary>
        /// <param name="xmlDoc">Das XmlDocument mit dem Game Report</param>
        public CompleteGameReport ReadGameReport(XmlDocument xmlDoc)
        {
            // A new report per call; ReadXmlData fills it in place and the same object is
            // returned.
            CompleteGameReport gr = new CompleteGameReport();
            ReadXmlData(xmlDoc, gr);
            return gr;
        }



        /// <summary>
        /// Scalar game data and team information are read first. The list sections are appended
        /// with AddRange, so calling this on a report that already holds items adds to them rather
        /// than replacing them. Shots, comments, timeouts and real times then write into gamedata
        /// and the HomeTeam and AwayTeam objects of gr.
        /// </summary>
        internal void ReadXmlData(XmlDocument xmlDoc, CompleteGameReport gr)
        {
            // The //game path matches at any depth, so the element may sit below another root. If
            // several exist, SelectSingleNode takes the first in document order.
            XmlNode game = xmlDoc.SelectSingleNode("//game");
            ReadGameData(game, gr);
            ReadTeamInformation(game, gr);
            gr.gameOfficials.AddRange(ReadGameOfficials(game));
            gr.playersHome.AddRange(ReadTeamPlayers(game, true));
            gr.playersAway.AddRange(ReadTeamPlayers(game, false));
            gr.goals.AddRange(ReadGoals(game));
            gr.penalties.AddRange(ReadPenalties(game));
            gr.gkChanges.AddRange(ReadGoalKeeperChanges(game));
            gr.gkRecords.AddRange(ReadGoalKeeperRecords(game));
            gr.gkSaves.AddRange(ReadGoalKeeperSaves(game));
            ReadShotsOnGoal(game, gr);
            ReadAdditionalGamedata(game, gr);
            gr.gameWinningShots.AddRange(ReadGameWinningShots(game));
            gr.supplementaryReports.AddRange(ReadSupplementaryReports(game));
        }

        /// <summary>
        /// Rebuilds the supplementary reports written by WriteZusatzmeldungen. Name, category and
        /// reason read as empty strings when missing.
        /// </summary>
        private List<SupplementaryReport> ReadSupplementaryReports(XmlNode game)
        {
            List<SupplementaryReport> reports = new List<SupplementaryReport>();
            XmlNodeList xlist = game.SelectNodes("supplementaryReports/supplementaryReport");
            foreach (XmlNode node in xlist.OfType<XmlNode>())
            {

                SupplementaryReport rep = new SupplementaryReport
                {
                    ReportName = ReadString(node, "reportName"),
                    Category = ReadString(node, "category"),
                    Reason = ReadString(node, "reportReason")
                };
                // Each report gets its own list even when affectedPersons is absent, so
                // AffectedPersons is empty rather than null.
                rep.AffectedPersons = new List<AffectedPerson>();
                var xPlist = node.SelectNodes("affectedPersons/affectedPerson");
                foreach (XmlNode pNode in xPlist.OfType<XmlNode>())
                {
                    // Unlike most fields in this class, birthdate and isHomeTeam have no fallback:
                    // DateTime.Parse and bool.Parse throw on empty or malformed text. The writer
                    // emits yyyy-MM-dd and True/False, which both parse.
                    AffectedPerson p = new AffectedPerson
                    {
                        Lastname = ReadString(pNode, "lastname"),
                        Firstname = ReadString(pNode, "firstname"),
                        Middlename = ReadString(pNode, "middlename"),
                        Birthdate = DateTime.Parse(ReadString(pNode, "birthdate")),
                        LicenseNumber = ReadString(pNode, "licensenr"),
                        IsHomeTeam = bool.Parse(ReadString(pNode, "isHomeTeam"))
                    };
                    rep.AffectedPersons.Add(p);
                }
                reports.Add(rep);
            }
            return reports;
        }

        /// <summary>
        /// Rebuilds shootout shots. The XML has no scored flag. Each line carries gfga, the running
        /// home:away score after that shot, so a shot counts as scored when its gfga differs from
        /// the previous line's. Starting from "0:0", lines "0:0", "1:0", "1:0", "1:1" give false,
        /// true, false, true. This relies on the lines appearing in shot order, which
        /// WriteGWSOldFashionedWay ensures by sorting on gwsShotOrder.
        /// </summary>
        private List<clsGameWinningShot> ReadGameWinningShots(XmlNode game)
        {
            List<clsGameWinningShot> lstGw = new List<clsGameWinningShot>();
            XmlNodeList xlist = game.SelectNodes("gws/gwsline");
            string gfga = "0:0";
            foreach (XmlNode node in xlist.OfType<XmlNode>())
            {
                // Missing or non-numeric numbers read as 0. The writer fills only one side of each
                // player and goalie pair and leaves the other empty, which also reads as 0 here.
                int gkA = ReadInt(node, "gkA") ?? 0;
                int gkB = ReadInt(node, "gkB") ?? 0;
                int playerA = ReadInt(node, "playerA") ?? 0;
                int playerB = ReadInt(node, "playerB") ?? 0;
                string gfga2 = ReadString(node, "gfga");
                var hasScored = gfga2 != gfga;
                gfga = gfga2;
                // The shooter is whichever of playerA or playerB is positive, and the goalie
                // likewise from gkA or gkB. A positive gkB marks a home shot because WriteGWS puts
                // the home shooter in playerA and the goalie he faces in gkB. For example, playerA
                // 10 and gkB 1 give player 10, goalie 1, home. When neither goalie number is
                // positive, the shot reads as away.
                clsGameWinningShot gws = new clsGameWinningShot()
                {
                    gwsShotOrder = ReadInt(node, "shotOrder") ?? 0,
                    player = playerA > 0 ? playerA : playerB,
                    goalie = gkA > 0 ? gkA : gkB,
                    isHomeTeam = gkB > 0,
                    hasScored = hasScored
                };
                lstGw.Add(gws);
            }
            return lstGw;
        }



        /// <summary>
        /// Always writes five period entries with the fixed labels 1, 2, 3, OVT and GWS, even when
        /// a count is zero. ReadShotsOnGoal switches on the same labels, so both places must change
        /// together.
        /// </summary>
        private void WriteShotsOnGoal(XmlWriter writer, CompleteGameReport gr)
        {
            writer.WriteStartElement("shotsongoal");
            WriteShotsOnGoalPeriod(writer, "1", gr.HomeTeam.shotsOnGoalPer1, gr.AwayTeam.shotsOnGoalPer1);
            WriteShotsOnGoalPeriod(writer, "2", gr.HomeTeam.shotsOnGoalPer2, gr.AwayTeam.shotsOnGoalPer2);
            WriteShotsOnGoalPeriod(writer, "3", gr.HomeTeam.shotsOnGoalPer3, gr.AwayTeam.shotsOnGoalPer3);

            WriteShotsOnGoalPeriod(writer, "OVT", gr.HomeTeam.shotsOnGoalPerOVT, gr.AwayTeam.shotsOnGoalPerOVT);
            WriteShotsOnGoalPeriod(writer, "GWS", gr.HomeTeam.shotsOnGoalGWS, gr.AwayTeam.shotsOnGoalGWS);
            writer.WriteEndElement();

        }

        private void WriteShotsOnGoalPeriod(XmlWriter writer, string period, int homeShots, int awayShots)
        {
            writer.WriteStartElement("period");
            writer.WriteElementString("periodnr", period);
            // Home count first: 12 home shots and 9 away shots give "12:9", which
            // ConvertShotString splits back on the colon.
            writer.WriteElementString("shots", String.Format("{0}:{1}", homeShots, awayShots));
            writer.WriteEndElement();
        }

        /// <summary>
        /// One period entry per clsGkSave, in list order; an empty list still writes an empty saves
        /// element.
        /// </summary>
        private void WriteSaves(XmlWriter writer, CompleteGameReport gr)
        {
            writer.WriteStartElement("saves");

            foreach (var save in gr.gkSaves)
            {
                WriteSavesPeriod(writer, save);
            }

            writer.WriteEndElement();
        }

        /// <summary>
        /// The ga and gb prefixes are the home and away sides. Suffixes 1 and 2 are the primary and
        /// secondary keeper, and ega/egb the emergency keeper. The line element carries the save's
        /// period text, which the reader defaults to "1" when absent.
        /// </summary>
        private void WriteSavesPeriod(XmlWriter writer, clsGkSave node)
        {
            writer.WriteStartElement("period");
            writer.WriteElementString("line", node.period);
            writer.WriteElementString("gka1", node.primaryGkHomeSaves.ToString());
            writer.WriteElementString("gka2", node.secondaryGkHomeSaves.ToString());
            writer.WriteElementString("ega", node.emergencyGkHomeSaves.ToString());
            writer.WriteElementString("gkb1", node.primaryGkAwaySaves.ToString());
            writer.WriteElementString("gkb2", node.secondaryGkAwaySaves.ToString());
            writer.WriteElementString("egb", node.emergencyGkAwaySaves.ToString());
            writer.WriteEndElement();
        }

        private void WriteComments(XmlWriter writer, CompleteGameReport gr)
        {
            // The comment text is written as it is; ReadAdditionalGamedata reads it back into
            // gamedata.comment.
            writer.WriteElementString("comments", gr.gamedata.comment);
        }

        private void WriteLiveTime(XmlWriter writer, CompleteGameReport gr)
        {
            // The text form of the current game time. On reading, this text is kept as is and is
            // also parsed with GameTime.FromMMSS.
            writer.WriteElementString("livetime", gr.gamedata.currentGameTimeAsText);
        }

        private void WriteTimeouts(XmlWriter writer, CompleteGameReport gr)
        {
            // timeoutTakenAt is written as a plain integer; ReadAdditionalGamedata parses it back
            // as a number of seconds through ReadGametimeSeconds.
            writer.WriteElementString("timeouta", gr.HomeTeam.timeoutTakenAt.ToString());
            writer.WriteElementString("timeoutb", gr.AwayTeam.timeoutTakenAt.ToString());
        }

        private void WriteGameTimes(XmlWriter writer, CompleteGameReport gr)
        {
            // Real start and end times are plain strings, copied unchanged in both directions:
            // game, three periods, overtime and shootout, each as a start/end pair.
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
        /// Writes the shots sorted by gwsShotOrder together with a running score: h counts scored
        /// home shots and a counts scored away shots, both including the current shot. Home scores,
        /// away misses, away scores give gfga "1:0", "1:0", "1:1". The reader recovers hasScored
        /// from changes in this score, so the sorting and the cumulative counting must stay as they
        /// are.
        /// </summary>
        private void WriteGWSOldFashionedWay(XmlWriter writer, CompleteGameReport gr)
        {
            writer.WriteStartElement("gws");
            int h = 0;
            int a = 0;
            // OrderBy is a stable sort, so shots with equal gwsShotOrder keep their list order.
            var gwslist = gr.gameWinningShots.OrderBy(o => o.gwsShotOrder);
            foreach (var gws in gwslist)
            {
                if (gws.isHomeTeam)
                    h += (gws.hasScored) ? 1 : 0;
                else
                    a += (gws.hasScored) ? 1 : 0;
                WriteGWS(writer, gws, h, a);
            }
            writer.WriteEndElement();
        }
        /// <summary>
        /// Parameter a receives the home tally and b the away tally, so gfga is always written home
        /// first. The empty side of each player and goalie pair lets the reader tell which team
        /// shot.
        /// </summary>
        private void WriteGWS(XmlWriter writer, clsGameWinningShot shot, int a, int b)
        {
            writer.WriteStartElement("gwsline");
            writer.WriteElementString("playerA", shot.isHomeTeam ? shot.player.ToString() : "");
            writer.WriteElementString("playerB", shot.isHomeTeam ? "" : shot.player.ToString());
            writer.WriteElementString("gkA", shot.isHomeTeam ? "" : shot.goalie.ToString());
            writer.WriteElementString("gkB", shot.isHomeTeam ? shot.goalie.ToString() : "");
            writer.WriteElementString("gfga", String.Format("{0}:{1}", a, b));
            writer.WriteElementString("shotOrder", shot.gwsShotOrder.ToString());
            writer.WriteEndElement();

        }
        /// <summary>
        /// One supplementaryReport element per entry, inside a supplementaryReports wrapper that is
        /// written even when the list is empty.
        /// </summary>
        private void WriteZusatzmeldungen(XmlWriter writer, CompleteGameReport gr)
        {
            writer.WriteStartElement("supplementaryReports");
            foreach (var report in gr.supplementaryReports)
            {
                WriteSupplementaryReport(writer, report);
            }
            writer.WriteEndElement();
        }

        /// <summary>
        /// The affectedPersons wrapper is always written; the two closing calls end affectedPersons
        /// and then supplementaryReport.
        /// </summary>
        private void WriteSupplementaryReport(XmlWriter writer, SupplementaryReport report)
        {
            writer.WriteStartElement("supplementaryReport");

            writer.WriteElementString("reportName", report.ReportName);
            writer.WriteElementString("category", report.Category);
            writer.WriteElementString("reportReason", report.Reason);

            writer.WriteStartElement("affectedPersons");
            foreach (var person in report.AffectedPersons)
            {
                WriteAffectedPerson(writer, person);
            }
            writer.WriteEndElement();
            writer.WriteEndElement();
        }

        private void WriteAffectedPerson(XmlWriter writer, AffectedPerson person)
        {
            writer.WriteStartElement("affectedPerson");
            writer.WriteElementString("firstname", person.Firstname);
            writer.WriteElementString("lastname", person.Lastname);
            writer.WriteElementString("middlename", person.Middlename);
            // Written as yyyy-MM-dd, a fixed format that ReadSupplementaryReports parses with
            // DateTime.Parse. Player birthdates, by contrast, use the default DateTime.ToString
            // form.
            writer.WriteElementString("birthdate", person.Birthdate.ToString("yyyy-MM-dd"));
            writer.WriteElementString("licensenr", person.LicenseNumber);
            // bool.ToString gives True or False, which bool.Parse accepts on reading.
            writer.WriteElementString("isHomeTeam", person.IsHomeTeam.ToString());
            writer.WriteEndElement();
        }


        /// <summary>
        /// A period with empty or malformed shots text is skipped, leaving the team's existing
        /// count untouched. A period label other than 1, 2, 3, OVT or GWS is ignored. Item1 is the
        /// home count and Item2 the away count.
        /// </summary>
        private void ReadShotsOnGoal(XmlNode game, CompleteGameReport gr)
        {
            XmlNodeList xlist = game.SelectNodes("shotsongoal/period");
            foreach (XmlNode node in xlist.OfType<XmlNode>())
            {
                var shots = ReadString(node, "shots");
                if (string.IsNullOrEmpty(shots))
                    continue;
                var tuple = ConvertShotString(shots);
                if (tuple == null) continue;
                var period = ReadString(node, "periodnr");
                switch (period)
                {
                    case "1":
                        gr.HomeTeam.shotsOnGoalPer1 = tuple.Item1;
                        gr.AwayTeam.shotsOnGoalPer1 = tuple.Item2;
                        break;
                    case "2":
                        gr.HomeTeam.shotsOnGoalPer2 = tuple.Item1;
                        gr.AwayTeam.shotsOnGoalPer2 = tuple.Item2;
                        break;
                    case "3":
                        gr.HomeTeam.shotsOnGoalPer3 = tuple.Item1;
                        gr.AwayTeam.shotsOnGoalPer3 = tuple.Item2;
                        break;
                    case "OVT":
                        gr.HomeTeam.shotsOnGoalPerOVT = tuple.Item1;
                        gr.AwayTeam.shotsOnGoalPerOVT = tuple.Item2;
                        break;
                    case "GWS":
                        gr.HomeTeam.shotsOnGoalGWS = tuple.Item1;
                        gr.AwayTeam.shotsOnGoalGWS = tuple.Item2;
                        break;
                }
            }

        }

        /// <summary>
        /// The game time is truncated to an int and formatted with GameTime.SecToMMSS. gkA carries
        /// the home jersey text and gkB the away one.
        /// </summary>
        private void WriteGoalKeeperChanges(XmlWriter writer, CompleteGameReport gr)
        {
            writer.WriteStartElement("GKchanges");
            foreach (var change in gr.gkChanges)
            {
                writer.WriteStartElement("GKchange");
                writer.WriteElementString("time", GameTime.SecToMMSS((int)change.gametime));
                writer.WriteElementString("gkA", change.jerseyNrHome);
                writer.WriteElementString("gkB", change.jerseyNrAway);
                writer.WriteEndElement();
            }
            writer.WriteEndElement();
        }

        /// <summary>
        /// A missing or unparsable time reads as 0 through ReadGametimeMMSS, and missing jersey
        /// texts read as empty strings.
        /// </summary>
        private List<clsGKchange> ReadGoalKeeperChanges(XmlNode game)
        {
            List<clsGKchange> lst = new List<clsGKchange>();
            XmlNodeList xlist = game.SelectNodes("GKchanges/GKchange");
            foreach (XmlNode node in xlist.OfType<XmlNode>())
            {
                clsGKchange record = new clsGKchange
                {
                    gametime = ReadGametimeMMSS(node, "time") ?? 0,
                    jerseyNrHome = ReadString(node, "gkA"),
                    jerseyNrAway = ReadString(node, "gkB")
                };
                lst.Add(record);
            }
            return lst;
        }

        /// <summary>
        /// The element name carries the team, GKrecordA for home and GKrecordB for away, and
        /// ReadGoalKeeperRecords sets isHome from it.
        /// </summary>
        private void WriteGoalKeeperRecords(XmlWriter writer, CompleteGameReport gr)
        {
            writer.WriteStartElement("GKRecords");
            foreach (var record in gr.gkRecords)
            {
                if (record.isHome)
                    writer.WriteStartElement("GKrecordA");
                else
                    writer.WriteStartElement("GKrecordB");

                writer.WriteElementString("goalkeeper", record.goalKeeper.ToString());
                // Minutes and seconds are each padded to two digits and joined without a
                // separator: 3725 seconds give 62 and 5, so "6205". Minutes above 99 produce more
                // than two digits.
                writer.WriteElementString("time", (record.secondsPlayed / 60).ToString("00") + (record.secondsPlayed % 60).ToString("00"));
                writer.WriteElementString("ga", record.goalsAgainst.ToString());
                writer.WriteEndElement();
            }
            writer.WriteEndElement();
        }

        /// <summary>
        /// All home records are collected before all away records, so when the written gkRecords
        /// list mixed the teams, the order read back differs from it.
        /// </summary>
        private List<clsGkRecord> ReadGoalKeeperRecords(XmlNode game)
        {
            List<clsGkRecord> lst = new List<clsGkRecord>();

            XmlNodeList xlist = game.SelectNodes("GKRecords/GKrecordA");
            foreach (XmlNode node in xlist.OfType<XmlNode>())
            {
                clsGkRecord record = new clsGkRecord
                {
                    goalKeeper = ReadInt(node, "goalkeeper") ?? 0,
                    secondsPlayed = GameTime.FromMMSS(ReadString(node, "time")).Seconds,
                    goalsAgainst = ReadInt(node, "ga") ?? 0,
                    isHome = true
                };
                lst.Add(record);
            }
            xlist = game.SelectNodes("GKRecords/GKrecordB");
            foreach (XmlNode node in xlist.OfType<XmlNode>())
            {
                // As in the GKrecordA branch, a missing or non-numeric goalkeeper or ga here
                // reads as 0.
                clsGkRecord record = new clsGkRecord
                {
                    goalKeeper = ReadInt(node, "goalkeeper") ?? 0,
                    secondsPlayed = GameTime.FromMMSS(ReadString(node, "time")).Seconds,
                    goalsAgainst = ReadInt(node, "ga") ?? 0,
                    isHome = false
                };
                lst.Add(record);
            }
            return lst;
        }

        /// <summary>
        /// Every count falls back to 0 when missing or non-numeric, so .Value never meets null. A
        /// missing line element gives period "1". ReadInt still returns -2 for the text "TO".
        /// </summary>
        private List<clsGkSave> ReadGoalKeeperSaves(XmlNode game)
        {
            List<clsGkSave> saveList = new List<clsGkSave>();

            XmlNodeList xlist = game.SelectNodes("saves/period");
            foreach (XmlNode node in xlist.OfType<XmlNode>())
            {
                clsGkSave save = new clsGkSave
                {
                    period = ReadString(node, "line", "1"),
                    primaryGkHomeSaves = ReadInt(node, "gka1", 0).Value,
                    secondaryGkHomeSaves = ReadInt(node, "gka2", 0).Value,
                    emergencyGkHomeSaves = ReadInt(node, "ega", 0).Value,
                    primaryGkAwaySaves = ReadInt(node, "gkb1", 0).Value,
                    secondaryGkAwaySaves = ReadInt(node, "gkb2", 0).Value,
                    emergencyGkAwaySaves = ReadInt(node, "egb", 0).Value
                };
                saveList.Add(save);
            }
            return saveList;
        }

        /// <summary>
        /// Penalties are split by isHomeTeam into penaltiesA (home) and penaltiesB (away). The flag
        /// itself is not written; ReadPenalties restores it from the containing element.
        /// </summary>
        private void WritePenalties(XmlWriter writer, CompleteGameReport gr)
        {
            writer.WriteStartElement("penaltiesA");
            WriteTeamPenalties(writer, gr.penalties.Where(p => p.isHomeTeam));
            writer.WriteEndElement();

            writer.WriteStartElement("penaltiesB");
            WriteTeamPenalties(writer, gr.penalties.Where(p => !p.isHomeTeam));
            writer.WriteEndElement();

        }

        private void WriteTeamPenalties(XmlWriter writer, IEnumerable<clsPenalty> penalties)
        {
            foreach (var penalty in penalties)
            {
                WritePenalty(writer, penalty);
            }
        }

        /// <summary>
        /// penaltyType can hold two codes joined by a semicolon. The part before it goes to offence
        /// and the part after it to extra6, so "A;B" gives offence A and extra6 B. Without a
        /// semicolon, extra6 is empty.
        /// </summary>
        private void WritePenalty(XmlWriter writer, clsPenalty penalty)
        {
            writer.WriteStartElement("penalty");
            string offence = penalty.penaltyType;
            string offence2 = "";
            if (offence.Contains(";"))
            {
                var lst = offence.Split(';');
                offence = lst[0];
                offence2 = lst[1];
            }
            // Game, start and end times go through GameTime.SecToMMSS. extra5 carries servedBy,
            // and the timestamp uses DateTime.ToString, which the reader parses with
            // DateTime.TryParse.
            writer.WriteElementString("time", GameTime.SecToMMSS(penalty.gametime));
            writer.WriteElementString("player", penalty.offender.ToString());
            writer.WriteElementString("pim", penalty.pim.ToString());
            writer.WriteElementString("offence", offence);
            writer.WriteElementString("start", GameTime.SecToMMSS(penalty.starttime));
            writer.WriteElementString("end", GameTime.SecToMMSS(penalty.endtime));
            writer.WriteElementString("extra5", penalty.servedBy.ToString());
            writer.WriteElementString("timestamp", penalty.timestamp.ToString());
            writer.WriteElementString("extra6", offence2);
            writer.WriteEndElement();

        }

        /// <summary>
        /// Home penalties are read before away ones; the flag passed to ReadPenalty comes from the
        /// container name.
        /// </summary>
        private List<clsPenalty> ReadPenalties(XmlNode game)
        {
            List<clsPenalty> lstPenalties = new List<clsPenalty>();
            XmlNodeList xlist = game.SelectNodes("penaltiesA/penalty");
            foreach (XmlNode node in xlist.OfType<XmlNode>())
            {
                lstPenalties.Add(ReadPenalty(node, true));
            }
            xlist = game.SelectNodes("penaltiesB/penalty");
            foreach (XmlNode node in xlist.OfType<XmlNode>())
            {
                lstPenalties.Add(ReadPenalty(node, false));
            }
            return lstPenalties;
        }

        /// <summary>
        /// Mirrors WritePenalty. An unparsable timestamp leaves date at DateTime.MinValue, because
        /// TryParse sets that value when it fails.
        /// </summary>
        private clsPenalty ReadPenalty(XmlNode node, bool isHome)
        {
            DateTime date;
            DateTime.TryParse(ReadString(node, "timestamp"), out date);
            // Only digits are kept from pim: "2 min" becomes "2" and then 120 seconds of
            // penaltyLengthSeconds. Text with no digits becomes "0" and so 0 seconds.
            string pim = RemoveNonNumeric(ReadString(node, "pim"));
            if (string.IsNullOrEmpty(pim)) pim = "0";
            string penaltyType = "";
            // When extra6 is non-empty, it is joined to offence with a semicolon, restoring the
            // combined penaltyType that WritePenalty split.
            if (ReadString(node, "extra6") == "")
            {
                penaltyType = ReadString(node, "offence");
            }
            else
            {
                penaltyType = String.Format("{0};{1}", ReadString(node, "offence"), ReadString(node, "extra6"));
            }
            // Defaults when elements are missing or unparsable: game time and start time 0, end
            // time -1, offender and servedBy -1.
            return new clsPenalty()
            {
                gametime = (int)(ReadGametimeMMSS(node, "time") ?? 0),
                offender = ReadInt(node, "player") ?? -1,
                penaltyLengthSeconds = 60 * Convert.ToInt32(pim),
                penaltyType = penaltyType,
                starttime = (int)(ReadGametimeMMSS(node, "start") ?? 0),
                endtime = (int)(ReadGametimeMMSS(node, "end") ?? -1),
                servedBy = ReadInt(node, "extra5") ?? -1,
                isHomeTeam = isHome,
                timestamp = date
            };

        }

        /// <summary>
        /// Same split as for penalties: goalsA holds home goals and goalsB away goals, and the
        /// reader sets scoredByHomeTeam from the container.
        /// </summary>
        private void WriteGoals(XmlWriter writer, CompleteGameReport gr)
        {
            writer.WriteStartElement("goalsA");
            WriteTeamGoals(writer, gr.goals.Where(g => g.scoredByHomeTeam));
            writer.WriteEndElement();

            writer.WriteStartElement("goalsB");
            WriteTeamGoals(writer, gr.goals.Where(g => !g.scoredByHomeTeam));
            writer.WriteEndElement();
        }

        private void WriteTeamGoals(XmlWriter writer, IEnumerable<clsGoal> goals)
        {
            foreach (var goal in goals)
            {
                WriteGoals(writer, goal);
            }
        }

        /// <summary>
        /// Writes one goal. The special element gets PS when the goal is a penalty shot, otherwise
        /// EN for an empty net, otherwise stays empty; PS takes precedence when both flags are set.
        /// </summary>
        private void WriteGoals(XmlWriter writer, clsGoal goal)
        {
            writer.WriteStartElement("goal");
            writer.WriteElementString("goalnr", goal.goalnr.ToString());
            writer.WriteElementString("time", goal.GameTimeMMSS);
            writer.WriteElementString("player", goal.scoredBy.ToString());
            writer.WriteElementString("assist", goal.assistBy.ToString());
            writer.WriteElementString("assist2", goal.assist2By.ToString());
            // gameStrength is written as an integer, for example 1 becomes "1" and -2 becomes
            // "-2", and is mapped back through the dictionary in ReadGoals.
            writer.WriteElementString("gamestrength", goal.gameStrength.ToString());
            writer.WriteElementString("special", (goal.isPShot) ? "PS" : ((goal.isEmptyNet) ? "EN" : ""));
            // p1 to p6 and n1 to n6 carry pp1 to pp6 and np1 to np6 in the same order.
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
            // The goal's extra1 and extra2 are stored under extra3 and extra4; ReadGoals does not
            // read these two elements back.
            writer.WriteElementString("extra3", goal.extra1);
            writer.WriteElementString("extra4", goal.extra2);
            writer.WriteElementString("timestamp", goal.timestamp.ToString());
            writer.WriteEndElement();
        }

        private List<clsGoal> ReadGoals(XmlNode game)
        {
            List<clsGoal> goallist = new List<clsGoal>();
            // Maps game strength text to an integer: ES or EQ to 0, PP1/1/+1 to 1, PP2/2/+2 to 2,
            // SH1/-1 to -1, SH2/-2 to -2. The lookup is case-sensitive, and any other text,
            // including an empty one, reads as 0.
            Dictionary<string, int> gsDict = new Dictionary<string, int>()
            {
                {"ES", 0},{"EQ", 0},
                {"PP1", 1},{"1", 1},{"+1", 1},
                {"PP2", 2},{"2", 2},{"+2", 2},
                {"SH1", -1},{"-1", -1},
                {"SH2", -2},{"-2", -2},
            };

            XmlNodeList xlist = game.SelectNodes("goalsA/goal");
            foreach (XmlNode node in xlist.OfType<XmlNode>())
            {
                string gst = ReadString(node, "gamestrength");
                string special = ReadString(node, "special");
                DateTime date;
                // A failed TryParse leaves date at DateTime.MinValue.
                DateTime.TryParse(ReadString(node, "timestamp"), out date);
                clsGoal goal = new clsGoal
                {
                    goalnr = ReadInt(node, "goalnr") ?? 0,
                    gametime = (int)(ReadGametimeMMSS(node, "time") ?? 0),
                    scoredBy = ReadInt(node, "player") ?? -1,
                    assistBy = ReadInt(node, "assist") ?? -1,
                    assist2By = ReadInt(node, "assist2") ?? -1,
                    scoredByHomeTeam = true,
                    gameStrength = gsDict.ContainsKey(gst) ? gsDict[gst] : 0,
                    isEmptyNet = special.Contains("EN"),
                    isPShot = special.Contains("PS"),
                    pp1 = ReadInt(node, "p1") ?? -1,
                    pp2 = ReadInt(node, "p2") ?? -1,
                    pp3 = ReadInt(node, "p3") ?? -1,
                    pp4 = ReadInt(node, "p4") ?? -1,
                    pp5 = ReadInt(node, "p5") ?? -1,
                    pp6 = ReadInt(node, "p6") ?? -1,
                    np1 = ReadInt(node, "n1") ?? -1,
                    np2 = ReadInt(node, "n2") ?? -1,
                    np3 = ReadInt(node, "n3") ?? -1,
                    np4 = ReadInt(node, "n4") ?? -1,
                    np5 = ReadInt(node, "n5") ?? -1,
                    np6 = ReadInt(node, "n6") ?? -1,
                    timestamp = date
                };
                goallist.Add(goal);
            }
            xlist = game.SelectNodes("goalsB/goal");
            foreach (XmlNode node in xlist.OfType<XmlNode>())
            {
                string gst = ReadString(node, "gamestrength");
                string special = ReadString(node, "special");
                DateTime date;
                DateTime.TryParse(ReadString(node, "timestamp"), out date);
                clsGoal goal = new clsGoal
                {
                    goalnr = ReadInt(node, "goalnr") ?? -1,
                    gametime = (int)(ReadGametimeMMSS(node, "time") ?? -1),
                    scoredBy = ReadInt(node, "player") ?? -1,
                    assistBy = ReadInt(node, "assist") ?? -1,
                    assist2By = ReadInt(node, "assist2") ?? -1,
                    scoredByHomeTeam = false,
                    gameStrength = gsDict.ContainsKey(gst) ? gsDict[gst] : 0,
                    isEmptyNet = special.Contains("EN"),
                    isPShot = special.Contains("PS"),
                    pp1 = ReadInt(node, "p1") ?? -1,
                    pp2 = ReadInt(node, "p2") ?? -1,
                    pp3 = ReadInt(node, "p3") ?? -1,
                    pp4 = ReadInt(node, "p4") ?? -1,
                    pp5 = ReadInt(node, "p5") ?? -1,
                    pp6 = ReadInt(node, "p6") ?? -1,
                    np1 = ReadInt(node, "n1") ?? -1,
                    np2 = ReadInt(node, "n2") ?? -1,
                    np3 = ReadInt(node, "n3") ?? -1,
                    np4 = ReadInt(node, "n4") ?? -1,
                    np5 = ReadInt(node, "n5") ?? -1,
                    np6 = ReadInt(node, "n6") ?? -1,
                    timestamp = date
                };
                goallist.Add(goal);
            }

            return goallist;
        }

        private void WriteTeams(XmlWriter writer, CompleteGameReport gr)
        {

            // playersA holds the home squad and playersB the away squad; ReadTeamPlayers chooses
            // the container by its isHome flag.
            writer.WriteStartElement("playersA");
            WriteTeamPlayers(writer, gr.playersHome);
            writer.WriteEndElement();
            writer.WriteStartElement("playersB");
            WriteTeamPlayers(writer, gr.playersAway);
            writer.WriteEndElement();
        }

        /// <summary>
        /// Team information holds only the commercial permit per team; the reader takes it from
        /// teamA and teamB.
        /// </summary>
        private void WriteTeamInformation(XmlWriter writer, CompleteGameReport gr)
        {

            writer.WriteStartElement("teamA");
            writer.WriteElementString("commercialPermit", gr.HomeTeam.CommercialPermit);
            writer.WriteEndElement();
            writer.WriteStartElement("teamB");
            writer.WriteElementString("commercialPermit", gr.AwayTeam.CommercialPermit);
            writer.WriteEndElement();

        }

        private void WriteTeamPlayers(XmlWriter writer, List<clsSinglePlayer> playerList)
        {
            foreach (var player in playerList)
            {
                WriteSinglePlayer(writer, player);
            }
        }

        /// <summary>
        /// Faceoffs are written as extra1 = successes and extra2 = opportunities minus successes.
        /// Missing successes count as 0, and missing opportunities write 0. For example, 7 won out
        /// of 12 give extra1 7 and extra2 5; ReadSinglePlayer adds the two back together.
        /// </summary>
        private void WriteSinglePlayer(XmlWriter writer, clsSinglePlayer player)
        {
            writer.WriteStartElement("player");
            int fosucc = player.faceoffSuccess ?? 0;
            int fosadj = (player.faceoffOpp.HasValue ? player.faceoffOpp.Value - fosucc : 0);
            writer.WriteElementString("jerseynr", player.playerJerseyNr);
            writer.WriteElementString("altjerseynr", player.playerAlternativeJerseyNr);
            writer.WriteElementString("licensenr", player.gameLicenseID);
            writer.WriteElementString("name1", player.lastName ?? "");
            writer.WriteElementString("name2", player.firstName ?? "");
            writer.WriteElementString("captain", player.captain ?? "");
            writer.WriteElementString("position", player.positionAsString);
            writer.WriteElementString("line", player.LineupLine.ToString());
            writer.WriteElementString("sog", player.shotsOnGoal.ToString());
            // dateOfBirth is formatted with the default DateTime.ToString form and parsed back
            // with TryParseDateEnglishGerman.
            writer.WriteElementString("birthdate", (player.dateOfBirth.HasValue) ? player.dateOfBirth.Value.ToString() : "");

            writer.WriteElementString("extra1", fosucc.ToString());
            writer.WriteElementString("extra2", fosadj.ToString());

            // A starting player writes "Y" and others write an empty string; the reader treats any
            // non-empty text as starting.
            writer.WriteElementString("startingsix", (player.isStartingPlayer) ? "Y" : "");
            writer.WriteElementString("id", player.playerid.ToString());
            writer.WriteEndElement();
        }


        /// <summary>
        /// Each node is parsed by ReadSinglePlayer; the team flag is not in the player element and
        /// is set here from the container.
        /// </summary>
        public List<clsSinglePlayer> ReadTeamPlayers(XmlNode game, bool isHome)
        {
            List<clsSinglePlayer> lst = new List<clsSinglePlayer>();
            XmlNodeList xlist = (isHome) ? game.SelectNodes("playersA/player") : game.SelectNodes("playersB/player");
            foreach (XmlNode node in xlist.OfType<XmlNode>())
            {
                clsSinglePlayer player = ReadSinglePlayer(node);
                player.isHomeTeam = isHome;
                lst.Add(player);
            }
            return lst;
        }

        /// <summary>
        /// Static, so it can parse a single player element without a converter instance. Every text
        /// is trimmed before use.
        /// </summary>
        public static clsSinglePlayer ReadSinglePlayer(XmlNode xmlData)
        {
            var position = xmlData.SelectSingleNode("position")?.InnerText?.Trim() ?? "";
            var lName = xmlData.SelectSingleNode("name1").InnerText.Trim() ?? "";
            var fName = xmlData.SelectSingleNode("name2").InnerText.Trim() ?? "";
            var captain = xmlData.SelectSingleNode("captain")?.InnerText?.Trim() ?? "";
            var birthdateAsString = xmlData.SelectSingleNode("birthdate")?.InnerText?.Trim();
            var sogAsString = xmlData.SelectSingleNode("sog")?.InnerText?.Trim();
            var extra1 = xmlData.SelectSingleNode("extra1")?.InnerText?.Trim();
            var extra2 = xmlData.SelectSingleNode("extra2")?.InnerText?.Trim();
            var jerseyNr = xmlData.SelectSingleNode("jerseynr")?.InnerText?.Trim();
            var altJerseyNr = xmlData.SelectSingleNode("altjerseynr")?.InnerText?.Trim();
            var licence = xmlData.SelectSingleNode("licensenr")?.InnerText?.Trim();
            var playerId = xmlData.SelectSingleNode("id")?.InnerText?.Trim();
            var sixer = xmlData.SelectSingleNode("startingsix")?.InnerText?.Trim();
            var cline = xmlData.SelectSingleNode("line")?.InnerText?.Trim();
            // A jersey number of "-1" is treated as no number and becomes an empty string.
            if (jerseyNr == "-1") jerseyNr = "";
            if (altJerseyNr == "-1") altJerseyNr = "";
            DateTime date;
            // The birthdate is null when the text is empty or when TryParseDateEnglishGerman fails
            // on it.
            DateTime? birthdate = string.IsNullOrEmpty(birthdateAsString) ?
                default(DateTime?) : birthdateAsString.TryParseDateEnglishGerman(out date) ?
                date : default(DateTime?);

            // The lineup line is 0 when missing or not an integer. Faceoff successes and the
            // stored opportunity difference are null when missing or not integers. The id is null
            // unless it is an integer, and only a non-empty startingsix marks a starting player.
            var player = new clsSinglePlayer
            {
                firstName = fName,
                lastName = lName,
                captain = captain,
                dateOfBirth = birthdate,
                shotsOnGoal = (!string.IsNullOrEmpty(sogAsString) || !sogAsString.IsAnInteger()) ? sogAsString.IsAnInteger() ? int.Parse(sogAsString) : 0 : default(int?),
                sogOnGameReport = (!string.IsNullOrEmpty(sogAsString) || !sogAsString.IsAnInteger()) ? sogAsString.IsAnInteger() ? int.Parse(sogAsString) : 0 : default(int?),
                extra1 = extra1,
                extra2 = extra2,
                LineupLine = string.IsNullOrEmpty(cline) ? 0 : cline.IsAnInteger() ? int.Parse(cline) : 0,
                faceoffSuccess = (string.IsNullOrEmpty(extra1) || !extra1.IsAnInteger()) ? default(int?) : int.Parse(extra1),
                faceoffOpp = (string.IsNullOrEmpty(extra2) || !extra2.IsAnInteger()) ? default(int?) : int.Parse(extra2),
                positionAsString = position,
                playerJerseyNr = jerseyNr,
                playerid = (!string.IsNullOrEmpty(playerId) || !playerId.IsAnInteger()) ? playerId.IsAnInteger() ? int.Parse(playerId) : default(int?) : default(int?),
                isStartingPlayer = !string.IsNullOrEmpty(sixer),
                gameLicenseID = licence ?? "",
                playerAlternativeJerseyNr = altJerseyNr
            };
            // Undoes the writer's subtraction: with the stored 5 and successes 7, opportunities
            // become 12 again. When extra2 was missing, faceoffOpp stays null, because lifted
            // addition with null yields null; missing successes add 0.
            player.faceoffOpp = player.faceoffOpp + (player.faceoffSuccess ?? 0);

            return player;
        }

        /// <summary>
        /// Each official's function name is mapped through GO_FUNCTIONS to its XML value; a name
        /// not in the table is written unchanged.
        /// </summary>
        private void WriteGameOfficials(XmlWriter writer, CompleteGameReport gr)
        {
            writer.WriteStartElement("gameofficials");
            foreach (var off in gr.gameOfficials)
            {
                string gofunc = off.functionName;
                if (GO_FUNCTIONS.ContainsKey(gofunc)) gofunc = GO_FUNCTIONS[gofunc];
                writer.WriteStartElement("gameofficial");
                writer.WriteElementString("gofunction", gofunc);

                // name joins the non-empty parts with single spaces in the order last name, first
                // name, nation, number, so parts "A", "", "X", "7" give "A X 7". The separate
                // elements follow only when their part is non-empty, which is why the reader falls
                // back to splitting name when lastname is absent.
                string[] sar = { off.personName, off.personFirstName,
                               off.personNationOlympic, off.goffNr };
                writer.WriteElementString("name",
                       String.Join(" ",
                       sar.Where(s => !string.IsNullOrEmpty(s))
                    ));
                if (!string.IsNullOrEmpty(off.personName)) writer.WriteElementString("lastname", off.personName);
                if (!string.IsNullOrEmpty(off.personFirstName)) writer.WriteElementString("firstname", off.personFirstName);
                if (!string.IsNullOrEmpty(off.personNationOlympic)) writer.WriteElementString("nationolympic", off.personNationOlympic);
                if (!string.IsNullOrEmpty(off.goffNr)) writer.WriteElementString("goffnr", off.goffNr);

                writer.WriteEndElement();
            }
            writer.WriteEndElement();
        }

        private List<clsGameOfficial> ReadGameOfficials(XmlNode game)
        {
            // Inverts GO_FUNCTIONS to map XML values back to function names. The values must stay
            // unique, or ToDictionary throws ArgumentException. An unknown gofunction text is kept
            // as it is.
            var goFunctionMask = GO_FUNCTIONS.ToDictionary(g => g.Value, g => g.Key);
            List<clsGameOfficial> go = new List<clsGameOfficial>();
            XmlNodeList xlist = game.SelectNodes("gameofficials/gameofficial");
            foreach (XmlNode node in xlist.OfType<XmlNode>())
            {
                string gofunc = ReadString(node, "gofunction");
                if (goFunctionMask.ContainsKey(gofunc)) gofunc = goFunctionMask[gofunc];
                string lname = ReadString(node, "lastname");
                // When a lastname element is present, the separate elements are used and name is
                // ignored.
                if (!string.IsNullOrEmpty(lname))
                {
                    string fname = ReadString(node, "firstname");
                    string nation = ReadString(node, "nationolympic");
                    string goffnr = ReadString(node, "goffnr");
                    go.Add(new clsGameOfficial(gofunc, lname, fname, nation, goffnr));
                }
                else
                {
                    // Otherwise name is split on spaces with empty tokens dropped, and the tokens
                    // are taken as last name, first name, nation and number in that order: "A B X
                    // 7" gives A, B, X, 7. Missing trailing tokens become empty strings, and a
                    // part that itself contained a space shifts the rest.
                    string name = ReadString(node, "name");
                    List<string> lst = name.Split(' ').Where(s => !string.IsNullOrEmpty(s)).ToList();
                    lname = lst.Count > 0 ? lst[0] : "";
                    string fname = lst.Count > 1 ? lst[1] : "";
                    string nation = lst.Count > 2 ? lst[2] : "";
                    string goffnr = lst.Count > 3 ? lst[3] : "";
                    go.Add(new clsGameOfficial(gofunc, lname, fname, nation, goffnr));
                }
            }
            return go;
        }

        /// <summary>
        /// Lengths are stored in seconds but written in whole minutes by integer division, so 1230
        /// seconds become "20". The scheduled start is split into gamedate (yyyy-MM-dd) and
        /// begintime (HH:mm).
        /// </summary>
        private void WriteGameData(XmlWriter writer, CompleteGameReport gr)
        {
            writer.WriteStartElement("gamedata");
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
            writer.WriteElementString("gamedate", gr.gamedata.ScheduledGameStart.ToString("yyyy-MM-dd"));
            writer.WriteElementString("begintime", gr.gamedata.ScheduledGameStart.ToString("HH:mm"));
            writer.WriteElementString("spectators", gr.gamedata.Attendance.ToString());


            writer.WriteElementString("periodlength", (gr.gamedata.periodLengthSec / 60).ToString());
            writer.WriteElementString("periodnum", gr.gamedata.periodNum.ToString());
            writer.WriteElementString("overtimelength", (gr.gamedata.overtimeLengthSec / 60).ToString());
            writer.WriteElementString("overtimenum", gr.gamedata.overtimeNum.ToString());
            writer.WriteElementString("gwsshots", gr.gamedata.GwsShots.ToString());

            writer.WriteEndElement();
        }

        /// <summary>
        /// Fills game and team data from gamedata. Team ids and attendance have no default and stay
        /// null when missing or non-numeric; gameid falls back to 0.
        /// </summary>
        private void ReadGameData(XmlNode game, CompleteGameReport gr)
        {
            gr.gamedata.gamename = ReadString(game, "gamedata/gamename");
            gr.gamedata.gameid = ReadInt(game, "gamedata/gameid") ?? 0;
            gr.HomeTeam.teamName = ReadString(game, "gamedata/teama");
            gr.HomeTeam.teamShortName = ReadString(game, "gamedata/teamashort");
            gr.HomeTeam.teamid = ReadInt(game, "gamedata/teamaid");
            gr.AwayTeam.teamName = ReadString(game, "gamedata/teamb");
            gr.AwayTeam.teamShortName = ReadString(game, "gamedata/teambshort");
            gr.AwayTeam.teamid = ReadInt(game, "gamedata/teambid");

            gr.gamedata.eventName = ReadString(game, "gamedata/eventname");
            gr.gamedata.venueNameOnGR = ReadString(game, "gamedata/venuename");
            // Date and time are combined by ReadDateTime. When neither parses, the start falls
            // back to the default DateTime value.
            gr.gamedata.ScheduledGameStart = (ReadDateTime(game, "gamedata/gamedate", "gamedata/begintime") ?? new DateTime());
            gr.gamedata.Attendance = ReadInt(game, "gamedata/spectators");

            // Minutes from the XML, or the constructor fallback, are multiplied by 60: "20" gives
            // 1200 seconds. The counts take their fallbacks directly.
            gr.gamedata.periodLengthSec = (ReadInt(game, "gamedata/periodlength") ?? DEFAULT_PERIOD_LENGTH) * 60;
            gr.gamedata.periodNum = ReadInt(game, "gamedata/periodnum") ?? DEFAULT_PERIOD_NUM;
            gr.gamedata.overtimeLengthSec = (ReadInt(game, "gamedata/overtimelength") ?? DEFAULT_OVT_LENGTH) * 60;
            gr.gamedata.overtimeNum = ReadInt(game, "gamedata/overtimenum") ?? DEFAULT_OVT_NUM;
            gr.gamedata.GwsShots = ReadInt(game, "gamedata/gwsshots") ?? DEFAULT_GWS_SHOTS;
        }

        private void ReadTeamInformation(XmlNode game, CompleteGameReport gr)
        {
            gr.HomeTeam.CommercialPermit = ReadString(game, "teamA/commercialPermit");
            gr.AwayTeam.CommercialPermit = ReadString(game, "teamB/commercialPermit");
        }

        /// <summary>
        /// The livetime text is kept twice: raw, and parsed through GameTime. The parsed copy is
        /// null when the text is missing, empty or fails to parse.
        /// </summary>
        private void ReadAdditionalGamedata(XmlNode game, CompleteGameReport gr)
        {
            gr.gamedata.comment = ReadString(game, "comments");
            gr.gamedata.currentGameTimeAsText = ReadString(game, "livetime");
            GameTime? liveTime = ReadGametimeMMSS(game, "livetime");
            gr.gamedata.currentGameTime = liveTime.HasValue ? (string)liveTime.Value : null;
            // Timeouts are parsed as seconds. A missing element yields 0 through
            // ReadGametimeSeconds, and empty or non-numeric text gives null, which also ends as 0
            // here.
            gr.HomeTeam.timeoutTakenAt = (int)(ReadGametimeSeconds(game, "timeouta") ?? 0);
            gr.AwayTeam.timeoutTakenAt = (int)(ReadGametimeSeconds(game, "timeoutb") ?? 0);

            gr.gamedata.RealGameStart = ReadString(game, "gamestart");
            gr.gamedata.RealStart1 = ReadString(game, "start1st");
            gr.gamedata.RealStart2 = ReadString(game, "start2nd");
            gr.gamedata.RealStart3 = ReadString(game, "start3rd");
            gr.gamedata.RealStartOT = ReadString(game, "startOT");
            gr.gamedata.RealStartGWS = ReadString(game, "startGWS");
            gr.gamedata.RealGameEnd = ReadString(game, "gameend");
            gr.gamedata.RealEnd1 = ReadString(game, "end1st");
            gr.gamedata.RealEnd2 = ReadString(game, "end2nd");
            gr.gamedata.RealEnd3 = ReadString(game, "end3rd");
            gr.gamedata.RealEndOT = ReadString(game, "endOT");
            gr.gamedata.RealEndGWS = ReadString(game, "endGWS");


        }

        #endregion

        #region Helper Methoden

        /// <summary>
        /// Returns the InnerText of the first match. Only a missing node gives defaultValue; a
        /// present but empty element gives "" even when a different default is passed.
        /// </summary>
        private static string ReadString(XmlNode baseNode, string selector, string defaultValue = "")
        {
            return baseNode.SelectSingleNode(selector)?.InnerText?.ToString() ?? defaultValue;
        }

        private static int? ReadInt(XmlNode baseNode, string selector, int? defaultValue = null)
        {
            string s = baseNode.SelectSingleNode(selector)?.InnerText?.ToString() ?? "";
            // "TO" in any letter case returns -2 before any parsing and overrides defaultValue;
            // for example, ReadInt(node, "gka1", 0) returns -2 for "to".
            if (s.ToUpper() == "TO") return -2;
            int i;
            // int.TryParse accepts surrounding white space and a sign. A missing node and any
            // other non-numeric text both give defaultValue.
            if (int.TryParse(s, out i)) return i;
            return defaultValue;
        }

        /// <summary>
        /// Missing or empty text gives defaultValue, and any exception from GameTime.FromMMSS is
        /// caught and also gives defaultValue.
        /// </summary>
        private static GameTime? ReadGametimeMMSS(XmlNode baseNode, string selector, GameTime? defaultValue = null)
        {
            string s = baseNode.SelectSingleNode(selector)?.InnerText?.ToString() ?? "";
            if (string.IsNullOrEmpty(s)) return defaultValue;
            try
            {
                return GameTime.FromMMSS(s);
            }
            catch
            {
                return defaultValue;
            }
        }

        private static GameTime? ReadGametimeSeconds(XmlNode baseNode, string selector, GameTime? defaultValue = null)
        {
            // A missing node becomes "0" and so yields GameTime.FromSeconds(0) rather than
            // defaultValue; only a present but empty element returns the default.
            string s = baseNode.SelectSingleNode(selector)?.InnerText?.ToString() ?? "0";
            if (string.IsNullOrEmpty(s)) return defaultValue;
            try
            {
                // Any exception from Convert.ToInt32 or FromSeconds, for example on non-numeric
                // text, is caught and returns defaultValue.
                return GameTime.FromSeconds(Convert.ToInt32(s));
            }
            catch
            {
                return defaultValue;
            }
        }

        /// <summary>
        /// Joins the date and time texts with a space and trims the result. The full text is tried
        /// first, then the date alone, so a bad time still yields the date. Returns null when
        /// neither parses with TryParseDateEnglishGerman.
        /// </summary>
        private static DateTime? ReadDateTime(XmlNode baseNode, string dateSelector, string timeSelector)
        {
            string ds = ReadString(baseNode, dateSelector);
            string ts = ReadString(baseNode, timeSelector);
            string complete = String.Join(" ", ds, ts).Trim();
            DateTime dt;
            if (complete.TryParseDateEnglishGerman(out dt))
            {
                return dt;
            }
            if (ds.TryParseDateEnglishGerman(out dt))
            {
                return dt;
            }
            return null;

        }

        /// <summary>
        /// Splits on the colon: "12:9" gives (12, 9). "12" and "1:2:3" give null because they do
        /// not have exactly two parts, and a non-numeric part throws FormatException, which also
        /// yields null.
        /// </summary>
        private static Tuple<int, int> ConvertShotString(string shotString)
        {
            try
            {
                var parts = shotString.Split(':');
                if (parts.Length != 2) return null;
                return Tuple.Create(int.Parse(parts[0]), int.Parse(parts[1]));
            }
            catch (FormatException)
            {
                return null;
            }
        }

        /// <summary>
        /// Removes every character that \d does not match, keeping only the digits; an input with
        /// no digits becomes the empty string.
        /// </summary>
        private string RemoveNonNumeric(string theString)
        {
            Regex nonDigits = new Regex("[^\\d]");
            return nonDigits.Replace(theString, "");
        }

        /// <summary>
        /// Keys are internal function names and values are the gofunction texts in the XML.
        /// WriteGameOfficials maps keys to values, and ReadGameOfficials maps the values back
        /// through the inverted table.
        /// </summary>
        static readonly Dictionary<string, string> GO_FUNCTIONS = new Dictionary<string, string>
        {
            { "REF1","referee1" },
            { "REF2","referee2" },
            { "LINESMAN1","linesman1" },
            { "LINESMAN2","linesman2" },
            { "GOALJUDGE1","goaljudge1" },
            { "GOALJUDGE2","goaljudge2" },
            { "VIDEOGOALJUDGE","videogoaljudge" },
            { "SCOREKEEPER","scorekeeper" },
            { "TIMEKEEPER","timekeeper" },
            { "MEDICALSTAFF","medicalstaff" },
            { "GAMESUPERVISOR","gamesupervisor" },
            { "GAMESUPERVISORAIDES","gamesupervisoraides" },
            { "TMANAGERHOME","tmanagerA" },
            { "HEADCOACHHOME","hcoachA" },
            { "ASSCOACHHOME","acoachA" },
            { "TMANAGERAWAY","tmanagerB" },
             { "HEADCOACHAWAY","hcoachB" },
            { "ASSCOACHAWAY","acoachB" },
            { "PENBENCHA","penaltyBenchAttendantA" },
            { "PENBENCHB","penaltyBenchAttendantB" },
            { "COMMERCIALPERMITHOME","commercialPermitA" },
            { "COMMERCIALPERMITAWAY","commercialPermitB" }

        };

        /// <summary>
        /// A StringWriter whose Encoding property returns UTF-8; XmlWriter takes the declared
        /// encoding from it, so the string's XML declaration names utf-8.
        /// </summary>
        private class Utf8StringWriter : System.IO.StringWriter
        {
            public override Encoding Encoding
            {
                get
                {
                    return Encoding.UTF8;
                }
            }
        }
        #endregion
    }
}
