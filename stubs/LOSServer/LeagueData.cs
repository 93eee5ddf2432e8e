// Part of the LOS stand-in (stubs/LOSServer): the league data file and what clients have sent since the start.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using Newtonsoft.Json.Linq;

namespace LOSServer
{
    public class LeagueData
    {
        public string DataFolder { get; private set; }
        public JObject Root { get; private set; }

        // What clients sent, per game id.
        public readonly Dictionary<int, List<JObject>> Highlights = new Dictionary<int, List<JObject>>();
        public readonly Dictionary<int, List<UploadedReport>> Uploads = new Dictionary<int, List<UploadedReport>>();
        public readonly Dictionary<int, SavedLineup> HomeLineups = new Dictionary<int, SavedLineup>();
        public readonly Dictionary<int, SavedLineup> AwayLineups = new Dictionary<int, SavedLineup>();
        public readonly Dictionary<int, string> SmsCodes = new Dictionary<int, string>();
        public readonly List<string> Arrivals = new List<string>();

        public static LeagueData Load(string dataFile)
        {
            return new LeagueData
            {
                DataFolder = Path.GetDirectoryName(Path.GetFullPath(dataFile)),
                Root = JObject.Parse(File.ReadAllText(dataFile))
            };
        }

        public IEnumerable<JObject> Leagues => Root["leagues"].Children<JObject>();
        public IEnumerable<JObject> Games => Root["games"].Children<JObject>();
        public IEnumerable<JObject> Teams => Root["teams"].Children<JObject>();

        public JObject League(string accessCode) =>
            Leagues.FirstOrDefault(l => string.Equals((string)l["accessCode"], accessCode, StringComparison.OrdinalIgnoreCase));

        public JObject LeagueOfGame(JObject game) => League((string)game["league"]);

        public JObject Game(int id) => Games.FirstOrDefault(g => (int)g["id"] == id);

        public JObject Team(int id) => Teams.FirstOrDefault(t => (int)t["id"] == id);

        public JObject HomeTeam(JObject game) => Team((int)game["homeTeamId"]);
        public JObject AwayTeam(JObject game) => Team((int)game["awayTeamId"]);

        public string LeagueSettingsXml(JObject league) =>
            File.ReadAllText(Path.Combine(DataFolder, (string)league["settingsFile"]));

        public static int Status(JObject game) => (int?)game["status"] ?? 0;

        /// <summary>The team's entries of one roster list ("eligible", "extended", "special"); suspended players are never eligible.</summary>
        public static IEnumerable<JObject> Players(JObject team, string roster) =>
            team["players"].Children<JObject>().Where(p => (string)p["roster"] == roster && !((bool?)p["suspended"] ?? false));

        public static IEnumerable<JObject> SuspendedPlayers(JObject team) =>
            team["players"].Children<JObject>().Where(p => (bool?)p["suspended"] ?? false);

        public static IEnumerable<JObject> Officials(JObject team, string roster) =>
            team["officials"].Children<JObject>().Where(p => (string)p["roster"] == roster);

        public IEnumerable<JObject> AllPersons() =>
            Teams.SelectMany(t => t["players"].Children<JObject>().Concat(t["officials"].Children<JObject>()));

        public static List<T> ListOf<T>(Dictionary<int, List<T>> map, int gameId)
        {
            if (!map.TryGetValue(gameId, out var list))
                map[gameId] = list = new List<T>();
            return list;
        }
    }

    public class UploadedReport
    {
        public int Version;
        public DateTime ReceivedAt;
        public string UploadUsername;
        public string EgrepVersion;
        public int RequestedStatus;
        public int ResultStatus;
        public string File;
    }

    public class SavedLineup
    {
        public DateTime SavedAt;
        public string Xml;
        public string File;
    }
}
