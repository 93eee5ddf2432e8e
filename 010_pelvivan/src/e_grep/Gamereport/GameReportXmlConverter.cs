/*
 * Converts a CompleteGameReport to and from one XML document whose root element is game. Writing
 * goes through an XmlWriter and reading through XPath queries on an XmlDocument. WriteXmlData
 * emits the sections in a fixed order, and most Write methods have a Read counterpart that
 * rebuilds the same model fields, often from compact text such as "home:away" pairs, minute counts
 * or semicolon lists. Reading fills the report section by section, and the game settings read
 * first are used later to turn the live-time text into a game time and a period. Missing or
 * unparseable values mostly fall back to 0, -1, null or the period settings this instance holds.
 */
using EvsaRen;
using ZallaRex;
using Newtonsoft.Json;
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Text;
using System.Text.RegularExpressions;
using System.Xml;
using System.Xml.Serialization;

namespace e_grep.Gamereport
{
    /// <summary>
    /// Instances hold fallback values for the period settings and the creator name; apart from
    /// those, each method works only on the report and the XML node it is given.
    /// </summary>
    public class GameReportXmlConverter
    {

        /// <summary>
        /// Fallback period length in minutes, used by ReadGameData when periodlength is absent or
        /// not an integer, then multiplied by 60; the constructor may replace this value and the
        /// next four from a GameSettings.
        /// </summary>
        private int DEFAULT_PERIOD_LENGTH = 20;
        private int DEFAULT_PERIOD_NUM = 3;
        /// <summary>
        /// Fallback overtime length in minutes, converted to seconds in the same way as the period
        /// length.
        /// </summary>
        private int DEFAULT_OVT_LENGTH = 5;
        private int DEFAULT_OVT_NUM = 1;
        /// <summary>
        /// Fallback number of game winning shots, stored unchanged in GwsShots when gwsshots cannot
        /// be read.
        /// </summary>
        private int DEFAULT_GWS_SHOTS = 3;

        /// <summary>
        /// Maps the model's function names for officials and staff to the text written in
        /// gofunction. ReadGameOfficials inverts this table with ToDictionary, which throws on a
        /// duplicate key, so every value here must stay unique. Names not listed pass through
        /// unchanged in both directions.
        /// </summary>
        private static readonly Dictionary<string, string> GO_FUNCTIONS = new Dictionary<string, string>()
            {
                { "REF1", "referee1" },
                { "REF2", "referee2" },
                { "LINESMAN1", "linesman1" },
                { "LINESMAN2", "linesman2" },
                { "GOALJUDGE1", "goaljudge1" },
                { "GOALJUDGE2", "goaljudge2" },
                { "VIDEOGOALJUDGE","videogoaljudge"  },
                { "SCOREKEEPER", "scorekeeper" },
                { "TIMEKEEPER", "timekeeper" },
                { "MEDICALSTAFF", "medicalstaff" },
                { "GAMESUPERVISOR", "gamesupervisor" },
                { "GAMESUPERVISORAIDES", "gamesupervisoraides" },
                { "TMANAGERHOME", "tmanagerA" },
                { "HEADCOACHHOME", "hcoachA" },
                { "ASSCOACHHOME", "acoachA" },
                { "TMANAGERAWAY", "tmanagerB" },
                { "HEADCOACHAWAY", "hcoachB" },
                { "ASSCOACHAWAY", "acoachB" },
                { "PENBENCHA", "penaltyBenchAttendantA" },
                { "PENBENCHB", "penaltyBenchAttendantB" },
                { "COMMERCIALPERMITHOME", "commercialPermitA" },
                { "COMMERCIALPERMITAWAY", "commercialPermitB" }
            };

        /// <summary>
        /// Without settings the field initializers stay in effect (20, 3, 5, 1, 3); with settings
        /// all five fallbacks are replaced together, so a settings object holding zeros gives zero
        /// fallbacks.
        /// </summary>
        public GameReportXmlConverter(GameSettings settings = null, string creator = "<default creator>")
        {
            // Written into gamedata/creator of every document this instance produces.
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

        public string Creator { get; set; }

        #region writing documents
        /// <summary>
        /// Serializes the report twice, once straight to the file and once into memory, so any
        /// change to WriteXmlData affects both outputs the same way.
        /// </summary>
        public string WriteToFileAndReturnString(CompleteGameReport gr, string fileName)
        {
            using (XmlWriter writer = XmlWriter.Create(fileName))
            {
                WriteXmlData(writer, gr);

                writer.Flush();
                writer.Close();
            }

            // An XmlWriter over a plain StringWriter declares utf-16 in the XML header, because it
            // takes the declaration from the TextWriter's Encoding; Utf8StringWriter reports
            // UTF-8, so the returned text declares utf-8.
            using (var sw = new Utf8StringWriter())
            {   //create xml in UTF 8
                using (XmlWriter writer = XmlWriter.Create(sw))
                {
                    WriteXmlData(writer, gr);

                    writer.Flush();
                    writer.Close();
                }

                return sw.ToString();
            }
        }

        /// <summary>
        /// Produces the same file as the first half of WriteToFileAndReturnString, without building
        /// the string.
        /// </summary>
        public void WriteToFile(CompleteGameReport gr, string fileName)
        {
            using (XmlWriter writer = XmlWriter.Create(fileName))
            {
                WriteXmlData(writer, gr);

                writer.Flush();
                writer.Close();
            }
        }

        /// <summary>
        /// The call order here fixes the layout of the document. The reader finds each section by
        /// name through XPath, so reordering these calls changes only the output order, not what
        /// ReadGameReport recovers. Each helper must close every element it opens, or the
        /// WriteEndElement below would close the wrong element.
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

        #region reading documents
        public CompleteGameReport ReadGameReport(string xmlData)
        {
            var xmlDoc = new XmlDocument();
            // With the resolver cleared, LoadXml does not fetch external DTDs or entities
            // referenced by the input; the text must be well-formed XML or LoadXml throws.
            xmlDoc.XmlResolver = null;
            xmlDoc.LoadXml(xmlData);

            return ReadGameReport(xmlDoc);
        }

        /// <summary>
        /// Starts from a new CompleteGameReport, so any field whose element is absent keeps the
        /// value that the type's constructor gives it.
        /// </summary>
        public CompleteGameReport ReadGameReport(XmlDocument xmlDoc)
        {
            var gr = new CompleteGameReport();

            ReadXmlData(xmlDoc, gr);

            return gr;
        }

        /// <summary>
        /// "//game" selects the first game element at any depth; if there is none, the report is
        /// left as constructed and no error is raised. The order of the steps below matters:
        /// ReadGameData sets the period, overtime and shootout settings, and ReadGoals fills
        /// gr.goals, before ReadAdditionalGamedata derives the live game time and period from both.
        /// </summary>
        internal void ReadXmlData(XmlDocument xmlDoc, CompleteGameReport gr)
        {
            XmlNode game = xmlDoc.SelectSingleNode("//game");

            if (game == null)
                return;

            ReadGameData(game, gr);
            ReadTeamInformation(game, gr);
            // AddRange appends, so reading into a report that already holds entries keeps those
            // entries next to the new ones.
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
        #endregion

        /// <summary>
        /// Each supplementaryReport element becomes an ExtendedSupplementaryReport when it has a
        /// localGuid child and a plain SupplementaryReport otherwise.
        /// WriteExtendedSupplementaryReport always writes localGuid, even when it is empty, so the
        /// presence of the element, not its content, marks the extended form.
        /// </summary>
        private List<SupplementaryReport> ReadSupplementaryReports(XmlNode game)
        {
            var reports = new List<SupplementaryReport>();
            var nodes = game.SelectNodes("supplementaryReports/supplementaryReport");
            foreach (XmlNode node in nodes.OfType<XmlNode>())
            {
                var localguid = node.SelectSingleNode("localGuid");
                if (localguid != null)
                {
                    var report = new ExtendedSupplementaryReport
                    {
                        ReportName = ReadString(node, "reportName"),
                        Category = ReadString(node, "category"),
                        Reason = ReadString(node, "reportReason")
                    };
                    // Empty or whitespace guid text maps to Guid.Empty, which mirrors the writer's
                    // empty string for Guid.Empty; any other text must be a valid guid or
                    // Guid.Parse throws.
                    var localGuid = ReadString(node, "localGuid", "");
                    report.LocalGuid = string.IsNullOrWhiteSpace(localGuid) ? Guid.Empty : Guid.Parse(localGuid);
                    var serverGuid = ReadString(node, "serverGuid", "");
                    report.Guid = string.IsNullOrWhiteSpace(serverGuid) ? Guid.Empty : Guid.Parse(serverGuid);
                    // bool.Parse accepts the "True"/"False" text the writer produces, in any case,
                    // but throws on an empty or missing isHidden.
                    report.IsHidden = bool.Parse(ReadString(node, "isHidden"));
                    // Date and time sit in two elements; a pair that cannot be parsed gives
                    // DateTime.MinValue through GetValueOrDefault.
                    report.SignedDate = ReadDateTime(node, "signedDatedate", "signedDatetime").GetValueOrDefault();
                    report.JsonString = ReadString(node, "jsonString");

                    report.AffectedPersons = GetAffectedPersons(node);

                    reports.Add(report);
                } else
                {
                    var ssr = new SupplementaryReport
                    {
                        ReportName = ReadString(node, "reportName"),
                        Category = ReadString(node, "category"),
                        Reason = ReadString(node, "reportReason")
                    };
                    ssr.AffectedPersons = GetAffectedPersons(node);

                    reports.Add(ssr);
                }
                
            }
            return reports;
        }

        /// <summary>
        /// Rebuilds the people attached to a report. Birthdate goes through DateTime.Parse and
        /// isHomeTeam through bool.Parse, so a missing or malformed value throws and stops reading
        /// of the whole report, while the name and license fields default to empty strings.
        /// </summary>
        private List<AffectedPerson> GetAffectedPersons(XmlNode node)
        {
            var res = new List<AffectedPerson>();
            var nodes = node.SelectNodes("affectedPersons/affectedPerson");
            foreach (XmlNode n in nodes.OfType<XmlNode>())
            {
                var person = new AffectedPerson
                {
                    Lastname = ReadString(n, "lastname"),
                    Firstname = ReadString(n, "firstname"),
                    Middlename = ReadString(n, "middlename"),
                    Birthdate = DateTime.Parse(ReadString(n, "birthdate")),
                    LicenseNumber = ReadString(n, "licensenr"),
                    IsHomeTeam = bool.Parse(ReadString(n, "isHomeTeam"))
                };
                res.Add(person);
            }
            return res;
        }



        /// <summary>
        /// Rebuilds shootout attempts from the gwsline rows in document order. Each row names the
        /// shooter and the goalie under the A or B columns, and the running score in gfga shows
        /// whether the shot scored: a shot counts as a goal when the score text differs from the
        /// previous row's, starting from "0:0". Example: rows 0:0, 1:0, 1:0, 1:1 give hasScored
        /// false, true, false, true.
        /// </summary>
        private List<clsGameWinningShot> ReadGameWinningShots(XmlNode game)
        {
            List<clsGameWinningShot> shots = new List<clsGameWinningShot>();

            XmlNodeList nodes = game.SelectNodes("gws/gwsline");

            string lastScore = "0:0";
            foreach (XmlNode node in nodes.OfType<XmlNode>())
            {
                var gkA = ReadInt(node, "gkA").GetValueOrDefault();
                var gkB = ReadInt(node, "gkB").GetValueOrDefault();
                var playerA = ReadInt(node, "playerA").GetValueOrDefault();
                var playerB = ReadInt(node, "playerB").GetValueOrDefault();
                var score = ReadString(node, "gfga");

                var hasScored = score != lastScore;

                lastScore = score;

                // Only one column of each A/B pair is filled per row, so the non-zero one is
                // taken; a goalie in gkB means the home team shot, matching WriteGWS, which puts
                // the goalie in gkB for home shots.
                clsGameWinningShot theShot = new clsGameWinningShot()
                {
                    gwsShotOrder = ReadInt(node, "shotOrder").GetValueOrDefault(),
                    player = playerA > 0 ? playerA : playerB,
                    goalie = gkA > 0 ? gkA : gkB,
                    isHomeTeam = gkB > 0,
                    hasScored = hasScored
                };

                shots.Add(theShot);
            }

            return shots;
        }

        /// <summary>
        /// Always writes five period rows (1, 2, 3, OVT, GWS), even when the counts are zero; each
        /// row stores both teams as "home:away".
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

        /// <summary>
        /// ReadShotsOnGoal matches periodnr against exactly these five labels, so a new label needs
        /// a new case there.
        /// </summary>
        private void WriteShotsOnGoalPeriod(XmlWriter writer, string period, int homeShots, int awayShots)
        {

            writer.WriteStartElement("period");

            writer.WriteElementString("periodnr", period);
            // Example: 12 home and 9 away shots give "12:9", which ConvertShotString splits back
            // into (12, 9).
            writer.WriteElementString("shots", string.Format("{0}:{1}", homeShots, awayShots));

            writer.WriteEndElement();
        }

        /// <summary>
        /// Writes one period element per save record, in list order; ReadGoalKeeperSaves maps the
        /// same child names back.
        /// </summary>
        private void WriteSaves(XmlWriter writer, CompleteGameReport gr)
        {
            writer.WriteStartElement("saves");

            foreach (clsGkSave save in gr.gkSaves)
            {
                WriteSavesPeriod(writer, save);
            }

            writer.WriteEndElement();
        }

        private void WriteSavesPeriod(XmlWriter writer, clsGkSave node)
        {
            writer.WriteStartElement("period");

            // The period label is stored under the element name line, which the reader reads with
            // "1" as its fallback.
            writer.WriteElementString("line", node.period);

            writer.WriteElementString("gka1", node.primaryGkHomeSaves.ToString());
            writer.WriteElementString("gka2", node.secondaryGkHomeSaves.ToString());
            writer.WriteElementString("ega", node.emergencyGkHomeSaves.ToString());

            writer.WriteElementString("gkb1", node.primaryGkAwaySaves.ToString());
            writer.WriteElementString("gkb2", node.secondaryGkAwaySaves.ToString());
            writer.WriteElementString("egb", node.emergencyGkAwaySaves.ToString());

            writer.WriteEndElement();
        }

        /// <summary>
        /// The comments element holds a JSON object with the comment, division suffix and promoter,
        /// not plain text; ReadAdditionalGamedata parses it and falls back to treating it as plain
        /// text when parsing fails.
        /// </summary>
        private void WriteComments(XmlWriter writer, CompleteGameReport gr)
        {
            var jsonObject = new JsonExtensionObject
            {
                Comment = gr.gamedata.comment,
                DivisionSuffixname = gr.gamedata.divisionSuffixname,
                Promoter = gr.gamedata.promoter
            };

            writer.WriteElementString("comments", JsonConvert.SerializeObject(jsonObject));
        }

        private void WriteLiveTime(XmlWriter writer, CompleteGameReport gr)
        {
            // Stores the live-time text unchanged; on reading it is kept as text and also
            // converted into a game time and a period.
            writer.WriteElementString("livetime", gr.gamedata.currentGameTimeAsText);
        }

        /// <summary>
        /// Timeouts are joined with ";", so an array {0, 1, 0} becomes "0;1;0"; ReadTimeouts splits
        /// them back.
        /// </summary>
        private void WriteTimeouts(XmlWriter writer, CompleteGameReport gr)
        {
            writer.WriteElementString("timeouta", string.Join(";", gr.HomeTeam.arrayOfTimeouts));
            writer.WriteElementString("timeoutb", string.Join(";", gr.AwayTeam.arrayOfTimeouts));
        }

        /// <summary>
        /// The real start and end times are copied as strings with no formatting, and the reader
        /// assigns them back unchanged.
        /// </summary>
        private void WriteGameTimes(XmlWriter writer, CompleteGameReport gr)
        {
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
        /// Sorts the shots by gwsShotOrder and writes each one with the running goal count per
        /// team, so gfga after each row is the cumulative shootout score; ReadGameWinningShots
        /// depends on this, reading each change in the score as a goal.
        /// </summary>
        private void WriteGWSOldFashionedWay(XmlWriter writer, CompleteGameReport gr)
        {
            writer.WriteStartElement("gws");

            int homeScored = 0;
            int awayScored = 0;


            foreach (clsGameWinningShot shot in gr.gameWinningShots.OrderBy(o => o.gwsShotOrder))
            {
                // Example: home scores, away misses, home misses gives rows 1:0, 1:0, 1:0; an away
                // goal next gives 1:1.
                if (shot.isHomeTeam)
                    homeScored += shot.hasScored ? 1 : 0;
                else
                    awayScored += shot.hasScored ? 1 : 0;


                this.WriteGWS(writer, shot, homeScored, awayScored);
            }

            writer.WriteEndElement();
        }


        /// <summary>
        /// a and b are the cumulative home and away shootout goals after this shot. A home shot
        /// fills playerA and gkB, an away shot fills playerB and gkA, and the other column stays
        /// empty; the reader reads an empty column as 0 and takes the non-zero one.
        /// </summary>
        private void WriteGWS(XmlWriter writer, clsGameWinningShot shot, int a, int b)
        {
            writer.WriteStartElement("gwsline");
            writer.WriteElementString("playerA", shot.isHomeTeam ? shot.player.ToString() : "");
            writer.WriteElementString("playerB", shot.isHomeTeam ? "" : shot.player.ToString());
            writer.WriteElementString("gkA", shot.isHomeTeam ? "" : shot.goalie.ToString());
            writer.WriteElementString("gkB", shot.isHomeTeam ? shot.goalie.ToString() : "");
            writer.WriteElementString("gfga", string.Format("{0}:{1}", a, b));
            writer.WriteElementString("shotOrder", shot.gwsShotOrder.ToString());
            writer.WriteEndElement();
        }

        /// <summary>
        /// A report whose runtime type derives from SupplementaryReport is written in the extended
        /// form; a report of exactly SupplementaryReport is written in the basic form.
        /// </summary>
        private void WriteZusatzmeldungen(XmlWriter writer, CompleteGameReport gr)
        {
            writer.WriteStartElement("supplementaryReports");

            foreach (SupplementaryReport report in gr.supplementaryReports)
            {
                if (report.GetType().IsSubclassOf(typeof(SupplementaryReport)))
                {
                    WriteExtendedSupplementaryReport(writer, (ExtendedSupplementaryReport)report);
                }
                else
                {
                    WriteSupplementaryReport(writer, report);
                }
                
            }

            writer.WriteEndElement();
        }

        private void WriteExtendedSupplementaryReport(XmlWriter writer, ExtendedSupplementaryReport report)
        {
            writer.WriteStartElement("supplementaryReport");
            writer.WriteElementString("reportName", report.ReportName);
            writer.WriteElementString("category", report.Category);
            writer.WriteElementString("reportReason", report.Reason);
            // Guid.Empty is written as an empty string, which the reader turns back into
            // Guid.Empty.
            writer.WriteElementString("serverGuid", (report.Guid == Guid.Empty) ? "" : report.Guid.ToString());
            writer.WriteElementString("localGuid", (report.LocalGuid == Guid.Empty) ? "" : report.LocalGuid.ToString());
            writer.WriteElementString("isHidden", report.IsHidden.ToString());
            // Signed date and time go into separate elements, the date as yyyy-MM-dd and the time
            // as HH:mm, so seconds are dropped; ReadDateTime joins the two again with a space.
            writer.WriteElementString("signedDatedate", report.SignedDate.ToString("yyyy-MM-dd"));
            writer.WriteElementString("signedDatetime", report.SignedDate.ToString("HH:mm"));
            writer.WriteElementString("jsonString", report.JsonString);

            writer.WriteStartElement("affectedPersons");

            foreach (var a in report.AffectedPersons)
            {
                WriteAffectedPerson(writer, a);
            }

            writer.WriteEndElement();
            writer.WriteEndElement();
        }

        /// <summary>
        /// The basic form leaves out the guid, hidden flag, signature and JSON elements; with
        /// localGuid absent, ReadSupplementaryReports reads it back as a plain SupplementaryReport.
        /// </summary>
        private void WriteSupplementaryReport(XmlWriter writer, SupplementaryReport report)
        {
            writer.WriteStartElement("supplementaryReport");
            writer.WriteElementString("reportName", report.ReportName);
            writer.WriteElementString("category", report.Category);
            writer.WriteElementString("reportReason", report.Reason);

            writer.WriteStartElement("affectedPersons");

            foreach (var a in report.AffectedPersons)
            {
                WriteAffectedPerson(writer, a);
            }

            writer.WriteEndElement();

            writer.WriteEndElement();
        }

        /// <summary>
        /// Birthdate is written as yyyy-MM-dd and the flag as "True"/"False", the forms
        /// GetAffectedPersons parses.
        /// </summary>
        private void WriteAffectedPerson(XmlWriter writer, AffectedPerson person)
        {
            writer.WriteStartElement("affectedPerson");
            writer.WriteElementString("firstname", person.Firstname);
            writer.WriteElementString("lastname", person.Lastname);
            writer.WriteElementString("middlename", person.Middlename);

            writer.WriteElementString("birthdate", person.Birthdate.ToString("yyyy-MM-dd"));
            writer.WriteElementString("licensenr", person.LicenseNumber);
            writer.WriteElementString("isHomeTeam", person.IsHomeTeam.ToString());
            writer.WriteEndElement();
        }

        /// <summary>
        /// Rows with empty or malformed shots text are skipped, and unknown period labels fall
        /// through the switch; in both cases the team's earlier counts stay in place.
        /// </summary>
        private void ReadShotsOnGoal(XmlNode game, CompleteGameReport gr)
        {
            XmlNodeList nodes = game.SelectNodes("shotsongoal/period");
            foreach (XmlNode node in nodes.OfType<XmlNode>())
            {
                string shotString = ReadString(node, "shots");
                if (string.IsNullOrEmpty(shotString))
                    continue;

                var vals = ConvertShotString(shotString);
                if (vals == null)
                    continue;

                string period = ReadString(node, "periodnr");

                switch (period)
                {
                    case "1":
                        gr.HomeTeam.shotsOnGoalPer1 = vals.Item1;
                        gr.AwayTeam.shotsOnGoalPer1 = vals.Item2;
                        break;

                    case "2":
                        gr.HomeTeam.shotsOnGoalPer2 = vals.Item1;
                        gr.AwayTeam.shotsOnGoalPer2 = vals.Item2;
                        break;

                    case "3":
                        gr.HomeTeam.shotsOnGoalPer3 = vals.Item1;
                        gr.AwayTeam.shotsOnGoalPer3 = vals.Item2;
                        break;

                    case "OVT":
                        gr.HomeTeam.shotsOnGoalPerOVT = vals.Item1;
                        gr.AwayTeam.shotsOnGoalPerOVT = vals.Item2;
                        break;

                    case "GWS":
                        gr.HomeTeam.shotsOnGoalGWS = vals.Item1;
                        gr.AwayTeam.shotsOnGoalGWS = vals.Item2;
                        break;
                }
            }
        }

        /// <summary>
        /// Change times are formatted from the stored game time with GameTime.SecToMMSS; the jersey
        /// numbers are strings and are written as they are.
        /// </summary>
        private void WriteGoalKeeperChanges(XmlWriter writer, CompleteGameReport gr)
        {
            writer.WriteStartElement("GKchanges");

            foreach (clsGKchange change in gr.gkChanges)
            {
                writer.WriteStartElement("GKchange");

                writer.WriteElementString("time", GameTime.SecToMMSS((int)change.gametime));
                writer.WriteElementString("gkA", change.jerseyNrHome);
                writer.WriteElementString("gkB", change.jerseyNrAway);

                writer.WriteEndElement();
            }

            writer.WriteEndElement();
        }

        private List<clsGKchange> ReadGoalKeeperChanges(XmlNode game)
        {
            List<clsGKchange> changes = new List<clsGKchange>();

            XmlNodeList nodes = game.SelectNodes("GKchanges/GKchange");

            foreach (XmlNode node in nodes.OfType<XmlNode>())
            {
                // A missing or unparseable time becomes 0 through ReadGametimeMMSS.
                clsGKchange change = new clsGKchange()
                {
                    gametime = ReadGametimeMMSS(node, "time") ?? 0,
                    jerseyNrHome = ReadString(node, "gkA"),
                    jerseyNrAway = ReadString(node, "gkB"),
                };

                changes.Add(change);
            }

            return changes;
        }

        /// <summary>
        /// Home and away records share one container but use different element names, GKrecordA and
        /// GKrecordB, and ReadGoalKeeperRecords recovers isHome from these names.
        /// </summary>
        private void WriteGoalKeeperRecords(XmlWriter writer, CompleteGameReport gr)
        {
            writer.WriteStartElement("GKRecords");

            foreach (clsGkRecord record in gr.gkRecords)
            {
                if (record.isHome)
                    writer.WriteStartElement("GKrecordA");
                else
                    writer.WriteStartElement("GKrecordB");

                writer.WriteElementString("goalkeeper", record.goalKeeper.ToString());
                // Time played is written as minutes and seconds with no separator, each padded to
                // two digits: 3725 seconds gives 62 and 05, so "6205"; 100 minutes or more gives
                // more than four digits.
                writer.WriteElementString("time", (record.secondsPlayed / 60).ToString("00") + (record.secondsPlayed % 60).ToString("00"));
                writer.WriteElementString("ga", record.goalsAgainst.ToString());

                writer.WriteEndElement();
            }

            writer.WriteEndElement();
        }

        /// <summary>
        /// Reads all home records first and then all away records, so the order can differ from the
        /// written order when the two teams were mixed.
        /// </summary>
        private List<clsGkRecord> ReadGoalKeeperRecords(XmlNode game)
        {
            List<clsGkRecord> gkRecords = new List<clsGkRecord>();

            XmlNodeList nodes = game.SelectNodes("GKRecords/GKrecordA");

            foreach (XmlNode node in nodes.OfType<XmlNode>())
            {
                // A missing or non-integer goalkeeper number or goals-against count becomes 0; the
                // time string goes straight to GameTime.FromMMSS, outside any try/catch.
                clsGkRecord record = new clsGkRecord()
                {
                    goalKeeper = ReadInt(node, "goalkeeper").GetValueOrDefault(),
                    secondsPlayed = GameTime.FromMMSS(ReadString(node, "time")).Seconds,
                    goalsAgainst = ReadInt(node, "ga").GetValueOrDefault(),
                    isHome = true
                };

                gkRecords.Add(record);
            }

            nodes = game.SelectNodes("GKRecords/GKrecordB");

            foreach (XmlNode node in nodes.OfType<XmlNode>())
            {
                // Away records default missing numbers to 0, like the home records above.
                clsGkRecord record = new clsGkRecord()
                {
                    goalKeeper = ReadInt(node, "goalkeeper").GetValueOrDefault(),
                    secondsPlayed = GameTime.FromMMSS(ReadString(node, "time")).Seconds,
                    goalsAgainst = ReadInt(node, "ga").GetValueOrDefault(),
                    isHome = false
                };

                gkRecords.Add(record);
            }

            return gkRecords;
        }

        /// <summary>
        /// Each save count falls back to 0 when missing or not an integer, so every .Value here has
        /// a value; a missing line label becomes "1".
        /// </summary>
        private List<clsGkSave> ReadGoalKeeperSaves(XmlNode game)
        {
            List<clsGkSave> gkSaves = new List<clsGkSave>();

            XmlNodeList nodes = game.SelectNodes("saves/period");

            foreach (XmlNode node in nodes.OfType<XmlNode>())
            {
                clsGkSave save = new clsGkSave()
                {
                    period = ReadString(node, "line", "1"),
                    primaryGkHomeSaves = ReadInt(node, "gka1", 0).Value,
                    secondaryGkHomeSaves = ReadInt(node, "gka2", 0).Value,
                    emergencyGkHomeSaves = ReadInt(node, "ega", 0).Value,
                    primaryGkAwaySaves = ReadInt(node, "gkb1", 0).Value,
                    secondaryGkAwaySaves = ReadInt(node, "gkb2", 0).Value,
                    emergencyGkAwaySaves = ReadInt(node, "egb", 0).Value
                };
                gkSaves.Add(save);
            }

            return gkSaves;
        }

        #region penalties

        /// <summary>
        /// Penalties are split by isHomeTeam into penaltiesA and penaltiesB, and ReadPenalties sets
        /// isHomeTeam from the container each penalty came from.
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
            foreach (clsPenalty penalty in penalties)
            {
                WritePenalty(writer, penalty);
            }
        }

        /// <summary>
        /// A penaltyType of the form "offence;extra" is split at the semicolon: the first segment
        /// is written as offence and the second as extra6. ReadPenalty joins them again with ";"
        /// when extra6 is not empty, so "X;Y" is written as offence X and extra6 Y and read back as
        /// "X;Y".
        /// </summary>
        private void WritePenalty(XmlWriter writer, clsPenalty penalty)
        {
            writer.WriteStartElement("penalty");

            string penaltyType = penalty.penaltyType;
            string extra = "";

            if (penaltyType.Contains(";"))
            {
                var split = penaltyType.Split(';');
                penaltyType = split[0];
                extra = split[1];
            }

            // Game time, start and end are converted from seconds with GameTime.SecToMMSS; pim is
            // written as stored, and the reader derives penaltyLengthSeconds from it.
            writer.WriteElementString("time", GameTime.SecToMMSS(penalty.gametime));
            writer.WriteElementString("player", penalty.offender.ToString());
            writer.WriteElementString("pim", penalty.pim.ToString());
            writer.WriteElementString("offence", penaltyType);
            writer.WriteElementString("start", GameTime.SecToMMSS(penalty.starttime));
            writer.WriteElementString("end", GameTime.SecToMMSS(penalty.endtime));
            writer.WriteElementString("extra5", penalty.servedBy.ToString());
            // The timestamp is written with DateTime.ToString in the current culture, and
            // ReadPenalty parses it with DateTime.TryParse, which also uses the current culture.
            writer.WriteElementString("timestamp", penalty.timestamp.ToString());
            writer.WriteElementString("extra6", extra);

            writer.WriteEndElement();
        }

        /// <summary>
        /// Returns home penalties first and then away penalties, whatever order they had in the
        /// report.
        /// </summary>
        private List<clsPenalty> ReadPenalties(XmlNode game)
        {
            List<clsPenalty> penalties = new List<clsPenalty>();

            //home team
            XmlNodeList nodes = game.SelectNodes("penaltiesA/penalty");
            foreach (XmlNode node in nodes.OfType<XmlNode>())
            {
                penalties.Add(ReadPenalty(node, isHome: true));
            }

            //away team
            nodes = game.SelectNodes("penaltiesB/penalty");
            foreach (XmlNode node in nodes.OfType<XmlNode>())
            {
                penalties.Add(ReadPenalty(node, isHome: false));
            }

            return penalties;
        }

        private clsPenalty ReadPenalty(XmlNode node, bool isHome)
        {
            // When parsing fails, TryParse leaves timestamp at DateTime.MinValue, so a missing
            // timestamp reads as that value.
            DateTime.TryParse(ReadString(node, "timestamp"), out DateTime timestamp);

            // pim is cut down to its digits before conversion, so "2 min" becomes "2" and text
            // with no digits becomes "0"; the penalty length below is that many minutes in
            // seconds, so "10" gives 600.
            string pim = RemoveNonNumeric(ReadString(node, "pim"));
            if (string.IsNullOrEmpty(pim)) pim = "0";

            string penaltyType = "";
            // Without extra6 the type is just the offence; otherwise both are joined as
            // "offence;extra6", which restores the form WritePenalty split.
            if (ReadString(node, "extra6") == "")
            {
                penaltyType = ReadString(node, "offence");
            }
            else
            {
                penaltyType = string.Format("{0};{1}", ReadString(node, "offence"), ReadString(node, "extra6"));
            }


            // Fallbacks for missing values: game time and start 0, end time -1, offender and
            // servedBy -1. A player or extra5 value of "TO" comes back as -2 through ReadInt.
            return new clsPenalty()
            {
                gametime = (int)(ReadGametimeMMSS(node, "time") ?? 0),
                offender = ReadInt(node, "player") ?? -1,
                penaltyLengthSeconds = 60 * Convert.ToInt32(pim),
                penaltyType = penaltyType,
                starttime = (int)(ReadGametimeMMSS(node, "start") ?? 0),
                endtime = (int)(ReadGametimeMMSS(node, "end") ?? (GameTime)(-1)),
                servedBy = ReadInt(node, "extra5") ?? -1,
                isHomeTeam = isHome,
                timestamp = timestamp
            };
        }

        #endregion

        #region goals

        /// <summary>
        /// Goals go into goalsA or goalsB by scoredByHomeTeam, and ReadGoals restores that flag
        /// from the container name.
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
            foreach (clsGoal goal in goals)
            {
                WriteGoals(writer, goal);
            }
        }

        /// <summary>
        /// The two special flags become one code: penalty shot and empty net together give "AG",
        /// penalty shot alone "PS", empty net alone "EN", and neither an empty string. ReadGoals
        /// tests for these substrings, so all four cases read back to the same two flags.
        /// </summary>
        private void WriteGoals(XmlWriter writer, clsGoal goal)
        {
            writer.WriteStartElement("goal");

            writer.WriteElementString("goalnr", goal.goalnr.ToString());
            writer.WriteElementString("time", goal.GameTimeMMSS);
            writer.WriteElementString("player", goal.scoredBy.ToString());
            writer.WriteElementString("assist", goal.assistBy.ToString());
            writer.WriteElementString("assist2", goal.assist2By.ToString());
            writer.WriteElementString("gamestrength", goal.gameStrength.ToString());
            writer.WriteElementString("special", goal.isPShot ? goal.isEmptyNet ? "AG" : "PS" : goal.isEmptyNet ? "EN" : "");

            // The six p and six n slots hold the player numbers from pp1 to pp6 and np1 to np6;
            // ReadGoals uses -1 for any slot that is missing or not an integer.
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
            // The goal's extra1 and extra2 are stored under the element names extra3 and extra4.
            writer.WriteElementString("extra3", goal.extra1);
            writer.WriteElementString("extra4", goal.extra2);
            writer.WriteElementString("timestamp", goal.timestamp.ToString());

            writer.WriteEndElement();
        }

        /// <summary>
        /// Home and away goals are parsed by two loops that differ only in the team flag and in two
        /// fallbacks: a missing goal number or game time gives 0 for home goals and -1 for away
        /// goals.
        /// </summary>
        private List<clsGoal> ReadGoals(XmlNode game)
        {
            List<clsGoal> goals = new List<clsGoal>();

            // Accepts several spellings of game strength and maps each to a signed player
            // difference. The writer emits the integer itself, so "1", "2", "-1" and "-2"
            // round-trip through this table; "0" and any unknown code such as "3" fall to the
            // default of 0 below.
            var gameStrengthCodes = new Dictionary<string, int>()
            {
                { "ES", 0 },
                { "EQ", 0 },
                { "PP1", 1 },
                { "1", 1 },
                { "+1", 1 },
                { "PP2", 2 },
                { "2", 2 },
                { "+2", 2 },
                { "SH1", -1 },
                { "-1", -1 },
                { "SH2", -2 },
                { "-2", -2 }
            };

            XmlNodeList nodes = game.SelectNodes("goalsA/goal");
            foreach (XmlNode node in nodes.OfType<XmlNode>())
            {
                var gamestrength = ReadString(node, "gamestrength");
                var special = ReadString(node, "special"); //alternate way to provide game strengths: emptyNetGoal+penaltyShot
                // A missing or unparseable timestamp leaves DateTime.MinValue.
                DateTime.TryParse(ReadString(node, "timestamp"), out DateTime timestamp);

                clsGoal theGoal = new clsGoal()
                {
                    goalnr = ReadInt(node, "goalnr").GetValueOrDefault(),
                    gametime = (int)(ReadGametimeMMSS(node, "time") ?? 0),
                    scoredBy = ReadInt(node, "player") ?? -1,
                    assistBy = ReadInt(node, "assist") ?? -1,
                    assist2By = ReadInt(node, "assist2") ?? -1,
                    scoredByHomeTeam = true,
                    gameStrength = gameStrengthCodes.ContainsKey(gamestrength) ? gameStrengthCodes[gamestrength] : 0,
                    isEmptyNet = special.Contains("EN") || special.Contains("AG"),
                    isPShot = special.Contains("PS") || special.Contains("AG"),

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

                    timestamp = timestamp
                };

                goals.Add(theGoal);
            }

            //away team
            nodes = game.SelectNodes("goalsB/goal");
            foreach (XmlNode node in nodes.OfType<XmlNode>())
            {
                var gamestrength = ReadString(node, "gamestrength");
                var special = ReadString(node, "special"); //alternate way to provide game strengths: emptyNetGoal+penaltyShot
                DateTime.TryParse(ReadString(node, "timestamp"), out DateTime timestamp);

                clsGoal theGoal = new clsGoal()
                {
                    goalnr = ReadInt(node, "goalnr") ?? -1,
                    gametime = (int)(ReadGametimeMMSS(node, "time") ?? (GameTime)(-1)),
                    scoredBy = ReadInt(node, "player") ?? -1,
                    assistBy = ReadInt(node, "assist") ?? -1,
                    assist2By = ReadInt(node, "assist2") ?? -1,
                    scoredByHomeTeam = false,
                    gameStrength = gameStrengthCodes.ContainsKey(gamestrength) ? gameStrengthCodes[gamestrength] : 0,
                    isEmptyNet = special.Contains("EN") || special.Contains("AG"),
                    isPShot = special.Contains("PS") || special.Contains("AG"),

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

                    timestamp = timestamp
                };

                goals.Add(theGoal);
            }

            return goals;
        }

        #endregion

        #region teams
        /// <summary>
        /// Players are written in list order under playersA and playersB, and ReadTeamPlayers sets
        /// isHomeTeam from the container.
        /// </summary>
        private void WriteTeams(XmlWriter writer, CompleteGameReport gr)
        {
            writer.WriteStartElement("playersA");
            WriteTeamPlayers(writer, gr.playersHome);
            writer.WriteEndElement();

            writer.WriteStartElement("playersB");
            WriteTeamPlayers(writer, gr.playersAway);
            writer.WriteEndElement();
        }

        /// <summary>
        /// Writes only the commercial permit for each team here; team names and ids go into
        /// gamedata.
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
        /// Faceoffs are written as wins in extra1 and losses in extra2, where losses are the total
        /// minus the wins, and ReadSinglePlayer adds the wins back. Example: 7 won out of 12 gives
        /// extra1 7 and extra2 5, which read back as 7 wins and a total of 12. A missing total is
        /// written as 0 losses.
        /// </summary>
        private void WriteSinglePlayer(XmlWriter writer, clsSinglePlayer player)
        {
            writer.WriteStartElement("player");

            var s = player.faceoffSuccess.GetValueOrDefault();
            var f = !player.faceoffOpp.HasValue ? 0 : player.faceoffOpp.Value - s;


            writer.WriteElementString("jerseynr", player.playerJerseyNr);
            writer.WriteElementString("altjerseynr", player.playerAlternativeJerseyNr);
            writer.WriteElementString("licensenr", player.gameLicenseID);
            writer.WriteElementString("name1", player.lastName ?? "");
            writer.WriteElementString("name2", player.firstName ?? "");
            writer.WriteElementString("name3", player.middleName ?? "");
            writer.WriteElementString("captain", player.captain ?? "");
            writer.WriteElementString("position", player.positionAsString);
            writer.WriteElementString("line", player.LineupLine.ToString());
            writer.WriteElementString("sog", player.shotsOnGoal.ToString());
            // Birthdate uses the yyyy-MM-dd pattern, the first format ReadSinglePlayer tries.
            writer.WriteElementString("birthdate", player.dateOfBirth.HasValue ? player.dateOfBirth.Value.ToString("yyyy-MM-dd") : "");
            writer.WriteElementString("extra1", s.ToString());
            writer.WriteElementString("extra2", f.ToString());
            // Starting players get "Y"; the reader treats any non-empty text as a starter.
            writer.WriteElementString("startingsix", player.isStartingPlayer ? "Y" : "");
            writer.WriteElementString("id", player.playerid.ToString());


            writer.WriteEndElement();
        }

        /// <summary>
        /// Selects playersA for home and playersB for away and sets isHomeTeam on each player,
        /// because ReadSinglePlayer has no team context.
        /// </summary>
        public List<clsSinglePlayer> ReadTeamPlayers(XmlNode game, bool isHome)
        {
            List<clsSinglePlayer> players = new List<clsSinglePlayer>();

            XmlNodeList nodes = isHome ? game.SelectNodes("playersA/player") : game.SelectNodes("playersB/player");

            foreach (XmlNode node in nodes.OfType<XmlNode>())
            {
                clsSinglePlayer player = ReadSinglePlayer(node);
                player.isHomeTeam = isHome;
                players.Add(player);
            }

            return players;
        }

        /// <summary>
        /// Public and static, so a single player element can be parsed without a converter
        /// instance. Position, captain and the optional fields use null-conditional access and
        /// tolerate missing elements, but name1 and name2 are read directly, so those two elements
        /// must exist.
        /// </summary>
        public static clsSinglePlayer ReadSinglePlayer(XmlNode xmlData)
        {
            string pos = xmlData.SelectSingleNode("position")?.InnerText?.Trim() ?? "";
            string surName = xmlData.SelectSingleNode("name1").InnerText.Trim() ?? "";
            string givenName = xmlData.SelectSingleNode("name2").InnerText.Trim() ?? "";

            string middleName = "";
            var middleNameNode = xmlData.SelectSingleNode("name3");
            if (middleNameNode != null)
            {
                middleName = middleNameNode.InnerText.Trim() ?? "";
            }

            string captain = xmlData.SelectSingleNode("captain")?.InnerText?.Trim() ?? "";
            string birthdate = xmlData.SelectSingleNode("birthdate")?.InnerText?.Trim();
            string shotsOnGoalString = xmlData.SelectSingleNode("sog")?.InnerText?.Trim();
            string extra1 = xmlData.SelectSingleNode("extra1")?.InnerText?.Trim();
            string extra2 = xmlData.SelectSingleNode("extra2")?.InnerText?.Trim();
            string jerseyNr = xmlData.SelectSingleNode("jerseynr")?.InnerText?.Trim();
            string altJerseyNr = xmlData.SelectSingleNode("altjerseynr")?.InnerText?.Trim();
            string licenceNr = xmlData.SelectSingleNode("licensenr")?.InnerText?.Trim();
            string id = xmlData.SelectSingleNode("id")?.InnerText?.Trim();
            string starting6 = xmlData.SelectSingleNode("startingsix")?.InnerText?.Trim();
            string line = xmlData.SelectSingleNode("line")?.InnerText?.Trim();

            // "-1" marks a missing jersey number and becomes an empty string.
            if (jerseyNr == "-1")
                jerseyNr = "";

            if (altJerseyNr == "-1")
                altJerseyNr = "";

            DateTime theDate;
            DateTime? dob;
            // Tries three parsers in turn: exact yyyy-MM-dd with the invariant culture, then
            // CalculationHelper.TryParseDateEnglishGerman, then DateTime.TryParse with the current
            // culture; if all three fail, the date of birth stays null.
            if (DateTime.TryParseExact(birthdate, "yyyy-MM-dd", CultureInfo.InvariantCulture, DateTimeStyles.None, out theDate))
            {
                dob = theDate;
            }
            else
            {
                if (CalculationHelper.TryParseDateEnglishGerman(birthdate, out theDate))
                {
                    dob = theDate;
                }
                else
                {
                    if (DateTime.TryParse(birthdate, out theDate))
                    {
                        dob = theDate;
                    }
                    else
                        dob = null;
                }
            }


            // The numeric fields use different fallbacks. Shots on goal is null when empty, 0 when
            // not an integer and the number otherwise, and the same value goes to sogOnGameReport.
            // Lineup line is 0 when empty or not an integer. Faceoff counts and player id are null
            // when empty or not an integer. Any non-empty startingsix marks a starter, and a
            // missing license number becomes empty.
            clsSinglePlayer p = new clsSinglePlayer()
            {
                firstName = givenName,
                lastName = surName,
                middleName = middleName,
                captain = captain,
                dateOfBirth = dob,
                shotsOnGoal = !string.IsNullOrEmpty(shotsOnGoalString) ? CalculationHelper.IsAnInteger(shotsOnGoalString) ? int.Parse(shotsOnGoalString) : 0 : (int?)null,
                sogOnGameReport = !string.IsNullOrEmpty(shotsOnGoalString) ? CalculationHelper.IsAnInteger(shotsOnGoalString) ? int.Parse(shotsOnGoalString) : 0 : (int?)null,

                extra1 = extra1,
                extra2 = extra2,
                LineupLine = string.IsNullOrEmpty(line) ? (int?)(0) : CalculationHelper.IsAnInteger(line) ? int.Parse(line) : (int?)0,
                faceoffSuccess = (string.IsNullOrEmpty(extra1)) || !CalculationHelper.IsAnInteger(extra1) ? null : (int?)int.Parse(extra1),
                faceoffOpp = (string.IsNullOrEmpty(extra2)) || !CalculationHelper.IsAnInteger(extra2) ? null : (int?)int.Parse(extra2),
                positionAsString = pos,
                playerJerseyNr = jerseyNr,
                playerid = !string.IsNullOrEmpty(id) ? !CalculationHelper.IsAnInteger(id) ? (int?)null : int.Parse(id) : (int?)null,
                isStartingPlayer = !string.IsNullOrEmpty(starting6) ? true : false,
                gameLicenseID = licenceNr != null ? licenceNr : "",
                playerAlternativeJerseyNr = altJerseyNr
            };

            // extra2 holds losses, so adding the wins restores the total; if extra2 was missing or
            // not an integer, faceoffOpp stays null, because adding to a null nullable gives null.
            p.faceoffOpp = p.faceoffOpp + p.faceoffSuccess.GetValueOrDefault();

            return p;
        }


        #endregion

        /// <summary>
        /// Each official is written with a combined name and with its separate parts; the parts are
        /// written only when not empty. The reader uses lastname when it is present and otherwise
        /// splits the combined name.
        /// </summary>
        private void WriteGameOfficials(XmlWriter writer, CompleteGameReport gr)
        {
            writer.WriteStartElement("gameofficials");

            foreach (clsGameOfficial gameofficial in gr.gameOfficials)
            {
                // Function names found in GO_FUNCTIONS are translated; any other name is written
                // as given.
                string function = gameofficial.functionName;

                if (GO_FUNCTIONS.ContainsKey(function))
                    function = GO_FUNCTIONS[function];

                writer.WriteStartElement("gameofficial");

                writer.WriteElementString("gofunction", function);

                string[] nameParts = { gameofficial.personName, gameofficial.personFirstName, gameofficial.personNationOlympic, gameofficial.goffNr };

                // Joins last name, first name, Olympic nation and number with spaces and skips
                // empty parts, so "Lastname", "", "NAT", "7" gives "Lastname NAT 7".
                writer.WriteElementString("name", string.Join(" ", nameParts.Where(s => !string.IsNullOrEmpty(s))));
                if (!string.IsNullOrEmpty(gameofficial.personName)) writer.WriteElementString("lastname", gameofficial.personName);
                if (!string.IsNullOrEmpty(gameofficial.personFirstName)) writer.WriteElementString("firstname", gameofficial.personFirstName);
                if (!string.IsNullOrEmpty(gameofficial.personNationOlympic)) writer.WriteElementString("nationolympic", gameofficial.personNationOlympic);
                if (!string.IsNullOrEmpty(gameofficial.goffNr)) writer.WriteElementString("goffnr", gameofficial.goffNr);

                writer.WriteEndElement();
            }

            writer.WriteEndElement();
        }

        /// <summary>
        /// XML_FUNCTION maps the element text back to the model's function name; unknown functions
        /// stay as read.
        /// </summary>
        private List<clsGameOfficial> ReadGameOfficials(XmlNode game)
        {
            var XML_FUNCTION = GO_FUNCTIONS.ToDictionary(g => g.Value, g => g.Key);

            List<clsGameOfficial> gameOfficials = new List<clsGameOfficial>();

            XmlNodeList nodes = game.SelectNodes("gameofficials/gameofficial");
            foreach (XmlNode node in nodes.OfType<XmlNode>())
            {
                string function = ReadString(node, "gofunction");
                if (XML_FUNCTION.ContainsKey(function)) function = XML_FUNCTION[function];

                string lastname = ReadString(node, "lastname");

                // A non-empty lastname marks an element that carries the name parts separately.
                if (!string.IsNullOrEmpty(lastname))
                {
                    string firstname = ReadString(node, "firstname");
                    string nationOlympic = ReadString(node, "nationolympic");
                    string goffnr = ReadString(node, "goffnr");

                    gameOfficials.Add(new clsGameOfficial(function, lastname, firstname, nationOlympic, goffnr));
                }
                else
                {
                    // With only a combined name, the words are taken strictly by position as last
                    // name, first name, nation and number, so "A B" gives last name A, first name
                    // B, and an empty nation and number.
                    string name = ReadString(node, "name");
                    var splits = name.Split(' ').Where(s => !string.IsNullOrEmpty(s)).ToList();
                    lastname = splits.Count > 0 ? splits[0] : "";
                    string firstname = splits.Count > 1 ? splits[1] : "";
                    string nationOlympic = splits.Count > 2 ? splits[2] : "";
                    string goffnr = splits.Count > 3 ? splits[3] : "";

                    gameOfficials.Add(new clsGameOfficial(function, lastname, firstname, nationOlympic, goffnr));
                }

            }

            return gameOfficials;
        }

        #region gamedata
        /// <summary>
        /// Period and overtime lengths are stored in whole minutes by integer division, so 1200
        /// seconds gives 20 and 90 seconds gives 1.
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
            // The scheduled start is split into gamedate and begintime, and ReadGameData joins
            // them again through ReadDateTime.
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
        /// Every path is relative to the game node, for example "gamedata/teama".
        /// </summary>
        private void ReadGameData(XmlNode game, CompleteGameReport gr)
        {
            gr.gamedata.gamename = ReadString(game, "gamedata/gamename");
            // A missing or non-integer game id becomes 0, while the team ids below stay null.
            gr.gamedata.gameid = ReadInt(game, "gamedata/gameid", 0).Value;

            gr.HomeTeam.teamName = ReadString(game, "gamedata/teama");
            gr.HomeTeam.teamShortName = ReadString(game, "gamedata/teamashort");
            gr.HomeTeam.teamid = ReadInt(game, "gamedata/teamaid");

            gr.AwayTeam.teamName = ReadString(game, "gamedata/teamb");
            gr.AwayTeam.teamShortName = ReadString(game, "gamedata/teambshort");
            gr.AwayTeam.teamid = ReadInt(game, "gamedata/teambid");

            gr.gamedata.eventName = ReadString(game, "gamedata/eventname");
            gr.gamedata.venueNameOnGR = ReadString(game, "gamedata/venuename");

            gr.gamedata.ScheduledGameStart = ReadDateTime(game, "gamedata/gamedate", "gamedata/begintime").GetValueOrDefault();

            // Attendance stays null when spectators is missing or not an integer.
            gr.gamedata.Attendance = ReadInt(game, "gamedata/spectators", null);

            // Lengths are stored in minutes and converted to seconds, falling back to the instance
            // defaults: with no periodlength and the fallback of 20, the result is 1200 seconds.
            // These values must be set before ReadAdditionalGamedata uses them.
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
        /// Reads the remaining sections: the comment JSON, the live time with its derived game time
        /// and period, the timeout lists, and the real start and end times.
        /// </summary>
        private void ReadAdditionalGamedata(XmlNode game, CompleteGameReport gr)
        {
            string comments = ReadString(game, "comments"); 
            JsonExtensionObject extObject = new JsonExtensionObject();

            // DeserializeObject throws on text that is not JSON, such as a plain comment; the
            // whole trimmed text then becomes the comment, and the other two fields keep their
            // values from the new object.
            try
            {
                extObject = JsonConvert.DeserializeObject<JsonExtensionObject>(comments);
            }
            catch {
                extObject.Comment = comments.Trim(); }

            // A null result from deserialization sets all three fields to empty strings.
            gr.gamedata.comment = extObject != null ? extObject.Comment : "";
            gr.gamedata.divisionSuffixname = extObject != null ? extObject.DivisionSuffixname : "";
            gr.gamedata.promoter = extObject != null ? extObject.Promoter : "";

            gr.gamedata.currentGameTimeAsText = ReadString(game, "livetime");
            // The conversion uses periodLengthSec, periodNum and the goals read earlier. A null
            // result (BREAK, empty or unparseable text) leaves currentGameTime null; otherwise the
            // time is turned into a string through GameTime's explicit conversion.
            gr.gamedata.currentGameTime = ReadGametimeFromEgrepLivetimeString(game, "livetime", gr) is GameTime liveGameTime ? (string)liveGameTime : null;
            gr.gamedata.currentPeriod = ReadPeriodFromEgrepLivetimeString(game, "livetime", gr);

            gr.HomeTeam.arrayOfTimeouts = ReadTimeouts(game, "timeouta");
            gr.AwayTeam.arrayOfTimeouts = ReadTimeouts(game, "timeoutb");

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

        #region reading data from xml-file
        /// <summary>
        /// Splits on ";" and turns each part into an int, with 0 for any part that is not an
        /// integer; the lambda's index parameter is reused as the parse target, so the index plays
        /// no part. A missing element gives "", which splits into one part, so the result is {0},
        /// not an empty array.
        /// </summary>
        private static int[] ReadTimeouts(XmlNode baseNode, string selector)
        {
            string timeoutString = baseNode.SelectSingleNode(selector)?.InnerText?.ToString() ?? "";
            return timeoutString.Split(';').Select((s, i) => int.TryParse(s, out i) ? i : 0).ToArray();
        }

        /// <summary>
        /// Returns the element's inner text, or defaultValue when the selector matches nothing; an
        /// element that exists but is empty returns "", not the default.
        /// </summary>
        private static string ReadString(XmlNode baseNode, string selector, string defaultValue = "")
        {
            return baseNode.SelectSingleNode(selector)?.InnerText?.ToString() ?? defaultValue;
        }


        /// <summary>
        /// Returns the element's integer, defaultValue when the element is missing or not numeric,
        /// and -2 for the text "TO" in any letter case; callers that use ?? -1 therefore see -2 for
        /// TO and -1 for a missing value.
        /// </summary>
        private static int? ReadInt(XmlNode baseNode, string selector, int? defaultValue = null)
        {
            string sInt = baseNode.SelectSingleNode(selector)?.InnerText?.ToString() ?? "";

            if (sInt.ToUpper() == "TO")
                return -2;

            if (int.TryParse(sInt, out int theInt))
                return theInt;
            else
                return defaultValue;
        }

        /// <summary>
        /// Empty or missing text returns defaultValue, and so does any exception from
        /// GameTime.FromMMSS, so an unparseable time never throws from here.
        /// </summary>
        private static GameTime? ReadGametimeMMSS(XmlNode baseNode, string selector, GameTime? defaultValue = null)
        {
            string sTime = baseNode.SelectSingleNode(selector)?.InnerText?.ToString() ?? "";
            if (string.IsNullOrEmpty(sTime))
                return defaultValue;
            else
            {
                try
                {
                    return GameTime.FromMMSS(sTime);
                }
                catch
                {
                    return defaultValue;
                }
            }
        }


        /// <summary>
        /// Turns the live-time text into an elapsed game time. Phase markers map to period
        /// boundaries computed from the game settings, any other text goes through
        /// GameTime.FromMMSS, and BREAK, empty text or any exception gives defaultValue. With
        /// 1200-second periods, END-2 and START-3 both give 2400 seconds.
        /// </summary>
        private static GameTime? ReadGametimeFromEgrepLivetimeString(XmlNode baseNode, string selector, CompleteGameReport gr, GameTime? defaultValue = null)
        {
            string sTime = baseNode.SelectSingleNode(selector)?.InnerText?.ToString() ?? "";
            if (string.IsNullOrEmpty(sTime))
                return defaultValue;
            else
            {
                try
                {
                    switch (sTime)
                    {
                        // Before the game and at the start of the first period the clock is at
                        // zero.
                        case "WARM-UP":
                            return GameTime.FromMMSS("0000");

                        case "PRE-GAME":
                            return GameTime.FromMMSS("0000");

                        case "START-1":
                            return GameTime.FromMMSS("0000");

                        case "END-1":
                            return GameTime.FromSeconds(gr.gamedata.periodLengthSec);

                        case "START-2":
                            return GameTime.FromSeconds(gr.gamedata.periodLengthSec);

                        case "END-2":
                            return GameTime.FromSeconds(gr.gamedata.periodLengthSec * 2);

                        case "START-3":
                            return GameTime.FromSeconds(gr.gamedata.periodLengthSec * 2);

                        case "END-3":
                            return GameTime.FromSeconds(gr.gamedata.periodLengthSec * 3);

                        // START-4 and END-4 count a fourth period of the regular length, whatever
                        // periodNum is.
                        case "START-4":
                            return GameTime.FromSeconds(gr.gamedata.periodLengthSec * 3);

                        case "END-4":
                            return GameTime.FromSeconds(gr.gamedata.periodLengthSec * 4);

                        // Overtime starts at the end of regulation: with three 1200-second
                        // periods, at 3600 seconds.
                        case "START-OT":
                        case "START-OVT":
                            return GameTime.FromSeconds(gr.gamedata.periodLengthSec * gr.gamedata.periodNum);

                        case "END-OT":
                        case "END-OVT":
                            // The end of overtime adds one overtime length, so 3600 plus a
                            // 300-second overtime gives 3900, even when overtimeNum is above 1.
                            return GameTime.FromSeconds(gr.gamedata.periodLengthSec * gr.gamedata.periodNum + gr.gamedata.overtimeLengthSec);

                        case "START-PS":
                        case "START-GWS":
                            // The shootout starts after all overtimes: 3600 + 300 × 2 = 4200 with
                            // two overtimes.
                            return GameTime.FromSeconds(gr.gamedata.periodLengthSec * gr.gamedata.periodNum + gr.gamedata.overtimeLengthSec * gr.gamedata.overtimeNum);

                        // The game end is the later of the end of regulation and the last goal: a
                        // last goal at 3720 with 3600 regulation gives 3720, and no goals give
                        // 3600.
                        case "END-GAME":
                            int lastGoalTime = gr.goals.Count > 0 ? gr.goals.Max(x => x.gametime) : 0;
                            int endOfRegulationTime = gr.gamedata.periodLengthSec * gr.gamedata.periodNum;
                            return GameTime.FromSeconds((lastGoalTime < endOfRegulationTime) ? endOfRegulationTime : lastGoalTime);

                        case "BREAK":
                            return defaultValue;

                        default:
                            return GameTime.FromMMSS(sTime);
                    }

                }
                catch
                {
                    return defaultValue;
                }
            }
        }


        /// <summary>
        /// Derives the current period from the same live-time text. Regular periods count up from
        /// 1, the first overtime is 11 and later overtimes count up from there, the shootout is 99,
        /// and defaultValue (0) stands for pre-game, a break or an unknown state.
        /// </summary>
        private int ReadPeriodFromEgrepLivetimeString(XmlNode baseNode, string selector, CompleteGameReport gr, int defaultValue = 0)
        {
            string sPeriod = baseNode.SelectSingleNode(selector)?.InnerText?.ToString() ?? "";
            if (string.IsNullOrEmpty(sPeriod))
                return defaultValue;
            else
            {
                try
                {
                    switch (sPeriod)
                    {
                        case "WARM-UP":
                        case "PRE-GAME":
                            return defaultValue;

                        case "START-1":
                        case "END-1":
                            return 1;

                        case "START-2":
                        case "END-2":
                            return 2;

                        case "START-3":
                        case "END-3":
                            return 3;

                        case "START-4":
                        case "END-4":
                            return 4;

                        case "START-OT":
                        case "START-OVT":
                            return 11;

                        case "END-OT":
                        case "END-OVT":
                            return 11;

                        case "START-PS":
                        case "START-GWS":
                            return 99;

                        // Uses the last goal time to choose the period: within regulation the last
                        // regular period, within a single overtime 11, with several overtimes 11
                        // plus the number of full overtimes elapsed.
                        case "END-GAME":
                            int lastGoalTime = gr.goals.Count > 0 ? gr.goals.Max(x => x.gametime) : 0;

                            if (lastGoalTime < gr.gamedata.periodLengthSec * gr.gamedata.periodNum)
                            {
                                return gr.gamedata.periodNum;
                            }

                            if (gr.gamedata.overtimeNum == 1 && lastGoalTime < gr.gamedata.periodLengthSec * gr.gamedata.periodNum + gr.gamedata.overtimeLengthSec)
                            {
                                return 11;
                            }

                            if (gr.gamedata.overtimeNum > 1)
                            {
                                int rest = lastGoalTime - (gr.gamedata.periodLengthSec * gr.gamedata.periodNum);
                                // Example: 3600 regulation and 300-second overtimes; a last goal
                                // at 3750 gives rest 150 and period 11, and one at 3900 gives rest
                                // 300 and period 12.
                                return 11 + Convert.ToInt32(Math.Floor((decimal)rest / (decimal)gr.gamedata.overtimeLengthSec));
                            }

                            // Reached with overtimeNum of 1 or less when the last goal is at or
                            // after the end of one overtime; only a goal exactly at that end, with
                            // shootout shots configured, counts as the shootout.
                            if (gr.gamedata.GwsShots > 0 && lastGoalTime == gr.gamedata.periodLengthSec * gr.gamedata.periodNum + gr.gamedata.overtimeLengthSec)
                            {
                                return 99;
                            }
                            return defaultValue;

                        case "BREAK":
                            return defaultValue;

                        default:

                            {
                                var gametime = GameTime.FromMMSS(sPeriod);

                                if (gametime < (gr.gamedata.periodLengthSec * gr.gamedata.periodNum))
                                {
                                    int time = GameTime.FromMMSS(sPeriod).Seconds;

                                    // Regular periods are counted from elapsed seconds: 1500
                                    // seconds with 1200-second periods gives floor(1500 / 1200) +
                                    // 1 = 2, and exactly 1200 already counts as period 2.
                                    return Convert.ToInt32(Math.Floor(time / (decimal)gr.gamedata.periodLengthSec)) + 1;
                                }

                                // The same tiers as for END-GAME, applied to the parsed clock time
                                // instead of the last goal.
                                if (gr.gamedata.overtimeNum == 1 && gametime < (gr.gamedata.periodLengthSec * gr.gamedata.periodNum + gr.gamedata.overtimeLengthSec))
                                {
                                    return 11;
                                }

                                if (gr.gamedata.overtimeNum > 1)
                                {
                                    GameTime rest = gametime - (gr.gamedata.periodLengthSec * gr.gamedata.periodNum);
                                    return 11 + Convert.ToInt32(Math.Floor((decimal)(int)rest / (decimal)gr.gamedata.overtimeLengthSec));
                                }

                                if (gr.gamedata.GwsShots > 0 && gametime == (gr.gamedata.periodLengthSec * gr.gamedata.periodNum + gr.gamedata.overtimeLengthSec))
                                {
                                    return 99;
                                }

                                return defaultValue;
                            }
                    }

                }
                catch
                {
                    return defaultValue;
                }
            }
        }

        /// <summary>
        /// Reads a plain count of seconds. A missing element is treated as "0" and gives a zero
        /// time, while an empty element or text that Convert.ToInt32 rejects returns defaultValue.
        /// </summary>
        private static GameTime? ReadGametimeSeconds(XmlNode baseNode, string selector, GameTime? defaultValue = null)
        {
            string sSeconds = baseNode.SelectSingleNode(selector)?.InnerText?.ToString() ?? "0";
            if (string.IsNullOrEmpty(sSeconds))
                return defaultValue;
            else
            {
                try
                {
                    return GameTime.FromSeconds(Convert.ToInt32(sSeconds));
                }
                catch
                {
                    return defaultValue;
                }
            }
        }



        /// <summary>
        /// Joins date and time with a space and parses the pair; if that fails, the date alone is
        /// tried, and null is returned only when the date also fails. Both parses go through
        /// CalculationHelper.TryParseDateEnglishGerman.
        /// </summary>
        private static DateTime? ReadDateTime(XmlNode baseNode, string dateSelector, string timeSelector)
        {
            string sDate = ReadString(baseNode, dateSelector);
            string sTime = ReadString(baseNode, timeSelector);
            string dateTimeString = string.Join(" ", new string[] { sDate, sTime }).Trim();

            if (CalculationHelper.TryParseDateEnglishGerman(dateTimeString, out DateTime theDate))
            {
                return theDate;
            }
            else
            {
                if (CalculationHelper.TryParseDateEnglishGerman(sDate, out DateTime theDate1))
                {
                    return theDate1;
                }
                else
                    return null;
            }
        }
        #endregion

        #region Convert

        /// <summary>
        /// Expects exactly one colon: "12:9" gives (12, 9), "12" or "1:2:3" gives null, and
        /// non-numeric parts raise a FormatException, which also gives null.
        /// </summary>
        private static Tuple<int, int> ConvertShotString(string shotString)
        {
            try
            {
                String[] vals = shotString.Split(':');

                if (vals.Length != 2)
                    return null;

                return Tuple.Create(int.Parse(vals[0]), int.Parse(vals[1]));
            }
            catch (FormatException)
            {
                return null;
            }
        }

        #endregion

        /// <summary>
        /// Removes every non-digit character, including a minus sign, so "-2" becomes "2" and "2
        /// min" becomes "2".
        /// </summary>
        private string RemoveNonNumeric(string theString)
        {
            Regex rgx = new Regex("[^\\d]");
            return rgx.Replace(theString, "");
        }

        /// <summary>
        /// A StringWriter that reports UTF-8 as its encoding; the text it holds is an ordinary .NET
        /// string, and only the XML declaration written through it changes.
        /// </summary>
        private class Utf8StringWriter : StringWriter
        {
            public override Encoding Encoding
            {
                get { return Encoding.UTF8; }
            }
        }
    }
}
