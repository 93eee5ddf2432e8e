// Part of the LOS stand-in (stubs/LOSServer): builds the e_grep game-report XML of a game not played yet (the layout
// that 010's GameReportXmlConverter reads: game/gamedata, gameofficials, playersA/playersB, teamA/teamB, ...).
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Text;
using System.Xml;
using Newtonsoft.Json.Linq;

namespace LOSServer
{
    public static class GameReportXml
    {
        static readonly string[] PositionCodes = { "", "G", "D", "LD", "RD", "F", "LF", "RF", "C" };

        public static string PositionCode(int positionId) =>
            positionId >= 1 && positionId <= 8 ? PositionCodes[positionId] : "";

        private class Utf8StringWriter : StringWriter
        {
            public override Encoding Encoding => Encoding.UTF8;
        }

        /// <summary>
        /// A team that is not "regular" gets no roster from the league (its lineup is entered at the rink). With
        /// useSavedLineups, a lineup that the team saved for this game (SavePlayerRosterForGame) replaces its roster.
        /// </summary>
        public static string BuildEmptyReport(LeagueData data, JObject game, bool homeIsRegular, bool awayIsRegular, bool useSavedLineups)
        {
            int gameId = (int)game["id"];
            JObject league = data.LeagueOfGame(game);
            JObject home = data.HomeTeam(game), away = data.AwayTeam(game);

            using (var sw = new Utf8StringWriter())
            {
                using (var w = XmlWriter.Create(sw, new XmlWriterSettings { Indent = false }))
                {
                    w.WriteStartDocument();
                    w.WriteStartElement("game");

                    w.WriteStartElement("gamedata");
                    w.WriteElementString("creator", "LOS");
                    w.WriteElementString("gamename", (string)game["name"]);
                    w.WriteElementString("gameid", gameId.ToString());
                    w.WriteElementString("teama", (string)home["name"]);
                    w.WriteElementString("teamb", (string)away["name"]);
                    w.WriteElementString("teamashort", (string)home["shortName"]);
                    w.WriteElementString("teambshort", (string)away["shortName"]);
                    w.WriteElementString("teamaid", ((int)home["id"]).ToString());
                    w.WriteElementString("teambid", ((int)away["id"]).ToString());
                    w.WriteElementString("eventname", (string)league?["eventName"] ?? "");
                    w.WriteElementString("venuename", (string)game["venue"]);
                    w.WriteElementString("gamedate", (string)game["date"]);
                    w.WriteElementString("begintime", (string)game["time"]);
                    w.WriteElementString("spectators", "");
                    w.WriteElementString("periodlength", ((int)game["periodLength"]).ToString());
                    w.WriteElementString("periodnum", ((int)game["periodNum"]).ToString());
                    w.WriteElementString("overtimelength", ((int)game["overtimeLength"]).ToString());
                    w.WriteElementString("overtimenum", ((int)game["overtimeNum"]).ToString());
                    w.WriteElementString("gwsshots", ((int)game["gwsShots"]).ToString());
                    w.WriteEndElement();

                    // The referees are not known yet (easyRef gives them); the teams' coaches and managers are.
                    w.WriteStartElement("gameofficials");
                    if (homeIsRegular) WriteTeamOfficials(w, home, "A");
                    if (awayIsRegular) WriteTeamOfficials(w, away, "B");
                    w.WriteEndElement();

                    WriteTeamPlayers(w, "playersA", home, homeIsRegular, useSavedLineups && data.HomeLineups.TryGetValue(gameId, out var hl) ? hl : null);
                    WriteTeamPlayers(w, "playersB", away, awayIsRegular, useSavedLineups && data.AwayLineups.TryGetValue(gameId, out var al) ? al : null);

                    w.WriteStartElement("teamA");
                    w.WriteElementString("commercialPermit", (string)home["commercialPermit"] ?? "");
                    w.WriteEndElement();
                    w.WriteStartElement("teamB");
                    w.WriteElementString("commercialPermit", (string)away["commercialPermit"] ?? "");
                    w.WriteEndElement();

                    foreach (var empty in new[] { "goalsA", "goalsB", "penaltiesA", "penaltiesB" })
                    {
                        w.WriteStartElement(empty);
                        w.WriteEndElement();
                    }
                    w.WriteElementString("comments", "");
                    w.WriteElementString("livetime", "0000");
                    w.WriteElementString("timeouta", "");
                    w.WriteElementString("timeoutb", "");

                    w.WriteEndElement();
                    w.WriteEndDocument();
                }
                return sw.ToString();
            }
        }

        private static void WriteTeamPlayers(XmlWriter w, string element, JObject team, bool isRegular, SavedLineup savedLineup)
        {
            w.WriteStartElement(element);
            if (savedLineup != null)
            {
                // The team's own lineup: every <player> element it saved, as it saved them.
                var doc = new XmlDocument { XmlResolver = null };
                doc.LoadXml(savedLineup.Xml);
                foreach (XmlNode player in doc.SelectNodes("//player"))
                    player.WriteTo(w);
            }
            else if (isRegular)
            {
                foreach (var p in LeagueData.Players(team, "eligible"))
                    WritePlayer(w, (string)p["jerseyNr"], PositionCode((int)p["positionId"]), p, (int?)p["line"] ?? 1);
            }
            w.WriteEndElement();
        }

        static readonly Dictionary<string, string> OfficialFunctions = new Dictionary<string, string>
        {
            { "HC", "hcoach" }, { "AC", "acoach" }, { "TM", "tmanager" }
        };

        private static void WriteTeamOfficials(XmlWriter w, JObject team, string side)
        {
            foreach (var o in LeagueData.Officials(team, "eligible").Where(o => OfficialFunctions.ContainsKey((string)o["job"])))
            {
                string last = (string)o["lastname"], first = (string)o["firstname"], nr = (string)o["licenseNr"] ?? "";
                w.WriteStartElement("gameofficial");
                w.WriteElementString("gofunction", OfficialFunctions[(string)o["job"]] + side);
                w.WriteElementString("name", string.Join(" ", new[] { last, first, nr }.Where(x => !string.IsNullOrEmpty(x))));
                w.WriteElementString("lastname", last);
                w.WriteElementString("firstname", first);
                if (nr != "") w.WriteElementString("goffnr", nr);
                w.WriteEndElement();
            }
        }

        private static void WritePlayer(XmlWriter w, string jerseyNr, string position, JObject person, int line)
        {
            w.WriteStartElement("player");
            w.WriteElementString("jerseynr", jerseyNr);
            w.WriteElementString("altjerseynr", "");
            w.WriteElementString("licensenr", (string)person["licenseNr"] ?? "");
            w.WriteElementString("name1", (string)person["lastname"] ?? "");
            w.WriteElementString("name2", (string)person["firstname"] ?? "");
            w.WriteElementString("name3", (string)person["middlename"] ?? "");
            w.WriteElementString("captain", (string)person["captain"] ?? "");
            w.WriteElementString("position", position);
            w.WriteElementString("line", line.ToString());
            w.WriteElementString("sog", "");
            w.WriteElementString("birthdate", (string)person["birthdate"] ?? "");
            w.WriteElementString("extra1", "");
            w.WriteElementString("extra2", "");
            w.WriteElementString("startingsix", "");
            w.WriteElementString("id", ((int)person["id"]).ToString());
            w.WriteEndElement();
        }
    }
}
