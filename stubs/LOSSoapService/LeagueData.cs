// Stand-in for the LOS league server's data side (the real server and its database can't be had).
// It reads the league data file that ships beside it (league.xml: teams, players, leagues with
// divisions, encounters and games with their events, or a game's e_grep game-report XML file that 010's
// GameReportXmlConverter reads and LosConverter.ToLos turns into the service's classes), builds each game's report as the
// LOSwebservice classes of 005 (power play via 005's clsGamestrength) and computes standings,
// player statistics, encounters and game days from those games.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using System.Xml.Linq;
using System.IO;
using e_grep.Gamereport;
using LOSwebservice;
using CompleteGameReport = LOSwebservice.CompleteGameReport;
using clsGoal = LOSwebservice.clsGoal;
using clsPenalty = LOSwebservice.clsPenalty;
using clsAction = LOSwebservice.clsAction;
using clsSinglePlayer = LOSwebservice.clsSinglePlayer;

namespace LOSSoapService
{
    public class Team { public int Id; public string Short, Long; }
    public class Player { public int Id, TeamId, Jersey, Height, Weight; public string Last, First, Pos; }
    public class Division { public int Id, LeagueId; public string Name; }
    public class League { public int Id, Season; public string Name; }
    public class Encounter { public int Id, Division, TeamA, TeamB, BestOf; public string Phase, Short, Long; }

    public class Game
    {
        public int Id, LeagueId, Season, Division, Day, Home, Away, Encounter, Status, ClockSec, GkHome, GkAway;
        public DateTime Date;
        public CompleteGameReport Report;
        public List<int> ShotsHome = new List<int>(), ShotsAway = new List<int>();
        public bool Final => Status == 2;
        public int GoalsHome => Report.goals.Count(g => g.scoredByHomeTeam);
        public int GoalsAway => Report.goals.Count(g => !g.scoredByHomeTeam);
        public bool Overtime => Report.goals.Any(g => g.gametime > 3600);
    }

    public class LeagueData
    {
        public static readonly string[] StatusText = { "scheduled", "live", "final" };
        public List<Team> Teams = new List<Team>();
        public List<Player> Players = new List<Player>();
        public List<League> Leagues = new List<League>();
        public List<Division> Divisions = new List<Division>();
        public List<Encounter> Encounters = new List<Encounter>();
        public List<Game> Games = new List<Game>();
        public Dictionary<string, string> Config = new Dictionary<string, string>();
        string Folder;

        static int I(XElement e, string a) => int.TryParse((string)e.Attribute(a), NumberStyles.Integer, CultureInfo.InvariantCulture, out var v) ? v : 0;
        static string S(XElement e, string a) => (string)e.Attribute(a) ?? "";
        public static int Sec(string mmss) { var p = mmss.Split(':'); return int.Parse(p[0]) * 60 + int.Parse(p[1]); }
        public static string MMSS(int sec) => (sec / 60).ToString("00") + ":" + (sec % 60).ToString("00");

        public Team TeamOf(int id) => Teams.First(t => t.Id == id);
        public Player PlayerOf(int team, int jersey) => Players.FirstOrDefault(p => p.TeamId == team && p.Jersey == jersey);

        public static LeagueData Load(string file)
        {
            var d = new LeagueData { Folder = Path.GetDirectoryName(Path.GetFullPath(file)) };
            var root = XDocument.Load(file).Root;
            foreach (var t in root.Elements("team")) d.Teams.Add(new Team { Id = I(t, "id"), Short = S(t, "short"), Long = S(t, "long") });
            foreach (var p in root.Elements("player"))
                d.Players.Add(new Player { Id = I(p, "id"), TeamId = I(p, "team"), Jersey = I(p, "jersey"), Last = S(p, "last"), First = S(p, "first"), Pos = S(p, "pos"), Height = I(p, "height"), Weight = I(p, "weight") });
            foreach (var l in root.Elements("league"))
            {
                var league = new League { Id = I(l, "id"), Season = I(l, "season"), Name = S(l, "name") };
                d.Leagues.Add(league);
                foreach (var v in l.Elements("division")) d.Divisions.Add(new Division { Id = I(v, "id"), LeagueId = league.Id, Name = S(v, "name") });
                foreach (var e in l.Elements("encounter"))
                    d.Encounters.Add(new Encounter { Id = I(e, "id"), Division = I(e, "division"), Phase = S(e, "phase"), Short = S(e, "short"), Long = S(e, "long"), TeamA = I(e, "teamA"), TeamB = I(e, "teamB"), BestOf = I(e, "bestOf") });
                foreach (var g in l.Elements("game")) d.Games.Add(d.ReadGame(g, league));
            }
            return d;
        }

        Game ReadGame(XElement x, League league)
        {
            var g = new Game
            {
                Id = I(x, "id"), LeagueId = league.Id, Season = league.Season, Division = I(x, "division"), Day = I(x, "day"),
                Home = I(x, "home"), Away = I(x, "away"), Encounter = I(x, "encounter"), Status = Array.IndexOf(StatusText, S(x, "status")),
                ClockSec = Sec(S(x, "clock")), GkHome = I(x, "gkHome"), GkAway = I(x, "gkAway"),
                Date = DateTime.Parse(S(x, "date"), CultureInfo.InvariantCulture)
            };
            foreach (var s in x.Elements("shots"))
                (S(s, "team") == "H" ? g.ShotsHome : g.ShotsAway).AddRange(S(s, "t").Split(new[] { ' ' }, StringSplitOptions.RemoveEmptyEntries).Select(Sec));
            g.Report = BuildReport(g, x);
            return g;
        }

        // The game's report as the service sends it (getCALRAFEN) and as all statistics read it.
        CompleteGameReport BuildReport(Game g, XElement x)
        {
            var file = (string)x.Attribute("report");
            var r = file == null ? new CompleteGameReport() : new GameReportXmlConverter().ReadGameReport(File.ReadAllText(Path.Combine(Folder, file))).ToLos();
            Team home = TeamOf(g.Home), away = TeamOf(g.Away);
            r.gamedata.gameid = g.Id;
            r.gamedata.gamename = home.Short + "-" + away.Short;
            r.gamedata.ScheduledGameStart = g.Date;
            r.gamedata.divisionID = g.Division;
            r.gamedata.periodLengthSec = 1200; r.gamedata.periodNum = 3;
            r.gamedata.overtimeLengthSec = 300; r.gamedata.overtimeNum = 1;
            r.gamedata.currentGameTime = MMSS(g.ClockSec);
            r.gamedata.currentGameTimeAsText = MMSS(g.ClockSec);
            r.gamedata.currentPeriod = Period(g.ClockSec);
            r.playersHome.Clear(); r.playersAway.Clear();
            foreach (var (team, isHome, c) in new[] { (home, true, r.HomeTeam), (away, false, r.AwayTeam) })
            {
                c.teamid = team.Id.ToString(); c.teamName = team.Long; c.teamShortName = team.Short; c.divisionID = g.Division;
                foreach (var p in Players.Where(p => p.TeamId == team.Id))
                    (isHome ? r.playersHome : r.playersAway).Add(new clsSinglePlayer(p.Id.ToString(), p.Jersey, p.Last, p.First, "", p.Pos, "1") { isHomeTeam = isHome });
            }
            int n = 0;
            foreach (var e in x.Elements())
            {
                bool isHome = S(e, "team") == "H";
                int t = e.Name == "shots" ? 0 : Sec(S(e, "t"));
                if (e.Name == "goal")
                    r.goals.Add(new clsGoal { id = ++n, goalnr = r.goals.Count + 1, gametime = t, scoredByHomeTeam = isHome, scoredBy = I(e, "by"), assistBy = I(e, "a1"), assist2By = I(e, "a2") });
                else if (e.Name == "penalty")
                    r.penalties.Add(new clsPenalty { id = ++n, gametime = t, starttime = t, endtime = t + I(e, "min") * 60, isHomeTeam = isHome, offender = I(e, "by"), pim = I(e, "min"), penaltyLengthSeconds = I(e, "min") * 60, penaltyType = S(e, "type") });
            }
            r.goals.Sort((a, b) => a.gametime.CompareTo(b.gametime));
            foreach (var (shots, team) in new[] { (g.ShotsHome, 1), (g.ShotsAway, 2) })
                foreach (var t in shots)
                    r.actions.Add(new clsAction { id = ++n, actiontype = "SHOT", gametimeMS = t * 1000, team = team });
            r.actions.Sort((a, b) => a.gametimeMS.CompareTo(b.gametimeMS));
            foreach (var (c, isHome, shots) in new[] { (r.HomeTeam, true, g.ShotsHome), (r.AwayTeam, false, g.ShotsAway) })
            {
                int[] goals = new int[5], pim = new int[5];
                foreach (var gl in r.goals.Where(gl => gl.scoredByHomeTeam == isHome)) goals[Period(gl.gametime)]++;
                foreach (var p in r.penalties.Where(p => p.isHomeTeam == isHome)) pim[Period(p.gametime)] += p.pim;
                (c.goalsPer1, c.goalsPer2, c.goalsPer3, c.goalsPerOVT) = (goals[1], goals[2], goals[3], goals[4]);
                (c.PIMPer1, c.PIMPer2, c.PIMPer3, c.PIMPerOVT) = (pim[1], pim[2], pim[3], pim[4]);
                // A report file carries the shots per period only; inline games list each shot.
                if (file == null)
                    (c.shotsOnGoalPer1, c.shotsOnGoalPer2, c.shotsOnGoalPer3, c.shotsOnGoalPerOVT) = (shots.Count(s => Period(s) == 1), shots.Count(s => Period(s) == 2), shots.Count(s => Period(s) == 3), shots.Count(s => Period(s) == 4));
                // Seconds since the team's last shot on goal, and its shots per minute over the last 20 minutes (oldest first).
                c.durationSinceLastShotOnGoalSek = g.ClockSec - (shots.Count == 0 ? 0 : shots.Max());
                c.shotsOnGoalInLast20MinutesCSV = string.Join(",", Enumerable.Range(0, 20).Select(m => shots.Count(s => s >= g.ClockSec - (20 - m) * 60 && s < g.ClockSec - (19 - m) * 60)));
            }
            if (g.Status > 0)
            {
                // 005's power-play analysis fills PP/PK of both teams and the calc times of the penalties.
                new clsGamestrength(r);
                foreach (var gl in r.goals)
                {
                    int outHome = r.penalties.Count(p => p.isHomeTeam && p.influencesGS && p.calcStartTime < gl.gametime && gl.gametime <= p.calcEndTime);
                    int outAway = r.penalties.Count(p => !p.isHomeTeam && p.influencesGS && p.calcStartTime < gl.gametime && gl.gametime <= p.calcEndTime);
                    gl.gameStrength = gl.scoredByHomeTeam ? outAway - outHome : outHome - outAway;
                }
            }
            return r;
        }

        static int Period(int sec) => Math.Min(4, (Math.Max(sec, 1) - 1) / 1200 + 1);

        // ---- selections ----
        public IEnumerable<Game> GamesOfLeague(int leagueId) => Games.Where(g => g.LeagueId == leagueId).OrderBy(g => g.Date).ThenBy(g => g.Id);
        public IEnumerable<int> TeamsIn(IEnumerable<Game> games) => games.SelectMany(g => new[] { g.Home, g.Away }).Distinct().OrderBy(t => t);

        public int LastCompletedGameDay(int division)
        {
            var days = Games.Where(g => g.Division == division).GroupBy(g => g.Day).OrderBy(d => d.Key);
            int last = 0;
            foreach (var d in days) { if (!d.All(g => g.Final)) break; last = d.Key; }
            return last;
        }

        // ---- standings ----
        // One row per team of the given games: only final games count, allHomeAway 1 = home games only, 2 = away games only.
        // The order is clsSingleTeam.CompareTo; teams that compare equal share a rank.
        public List<clsSingleTeam> Table(IEnumerable<Game> games, int allHomeAway, IEnumerable<int> teams = null)
        {
            var list = games.ToList();
            var rows = new List<clsSingleTeam>();
            foreach (var id in teams ?? TeamsIn(list))
            {
                var t = TeamOf(id);
                var row = new clsSingleTeam { teamid = id, seasonalShortName = t.Short, seasonalLongName = t.Long, globalShortName = t.Short, globalLongName = t.Long };
                foreach (var g in list.Where(g => g.Final && ((g.Home == id && allHomeAway != 2) || (g.Away == id && allHomeAway != 1))))
                {
                    bool home = g.Home == id;
                    int gf = home ? g.GoalsHome : g.GoalsAway, ga = home ? g.GoalsAway : g.GoalsHome;
                    var me = home ? g.Report.HomeTeam : g.Report.AwayTeam;
                    row.gamesPlayed++;
                    row.goalsScored += gf; row.goalsReceived += ga;
                    if (gf > ga) { if (g.Overtime) { row.gamesWonInOvertime++; row.Points += 2; } else { row.gamesWon++; row.Points += 3; } }
                    else { if (g.Overtime) { row.gamesLostInOvertime++; row.Points += 1; } else row.gamesLost++; }
                    row.powerplaySuccess += me.PowerplaySuccess; row.powerplayOpp += me.PowerPlayOpp;
                    row.penaltykillSuccess += me.ShorthandedSuccess; row.penaltykillOpp += me.ShorthandedOpp;
                }
                row.goalDifference = row.goalsScored - row.goalsReceived;
                rows.Add(row);
            }
            rows = rows.OrderBy(r => r).ToList();
            for (int i = 0; i < rows.Count; i++)
                rows[i].tableRank = i > 0 && rows[i].CompareTo(rows[i - 1]) == 0 ? rows[i - 1].tableRank : i + 1;
            return rows;
        }

        // Standings of all teams of a division over game days from..to; tableRankImprovement against the standings over from..compareTo.
        public List<clsSingleTeam> DivisionTable(int division, int from, int to, int allHomeAway, int compareTo)
        {
            var games = Games.Where(g => g.Division == division).ToList();
            var now = Table(games.Where(g => g.Day >= from && g.Day <= to), allHomeAway, TeamsIn(games));
            if (compareTo >= from)
            {
                var before = Table(games.Where(g => g.Day >= from && g.Day <= compareTo), allHomeAway, TeamsIn(games));
                foreach (var r in now) r.tableRankImprovement = (before.FirstOrDefault(b => b.teamid == r.teamid)?.tableRank ?? r.tableRank) - r.tableRank;
            }
            return now;
        }

        // ---- game lists ----
        public clsSingleGame SingleGame(Game g)
        {
            Team a = TeamOf(g.Home), b = TeamOf(g.Away);
            var last = g.Report.goals.Concat<object>(g.Report.penalties).Select(e => e is clsGoal gl ? (gl.gametime, "GOAL " + (gl.scoredByHomeTeam ? a : b).Short + " #" + gl.scoredBy)
                : (((clsPenalty)e).gametime, "PENALTY " + (((clsPenalty)e).isHomeTeam ? a : b).Short + " #" + ((clsPenalty)e).offender + " " + ((clsPenalty)e).pim + "'"))
                .OrderBy(e => e.Item1).LastOrDefault();
            var enc = Encounters.FirstOrDefault(e => e.Id == g.Encounter);
            var gwg = g.Final && g.GoalsHome != g.GoalsAway ? g.Report.goals.Where(x => x.scoredByHomeTeam == g.GoalsHome > g.GoalsAway).ElementAt(Math.Min(g.GoalsHome, g.GoalsAway)) : null;
            return new clsSingleGame
            {
                gameid = g.Id, gameday = g.Day, gameDate = g.Date, divisionID = g.Division, divisionName = Divisions.First(d => d.Id == g.Division).Name,
                teamAid = a.Id, teamBid = b.Id, teamAseasonalShortName = a.Short, teamAseasonalLongName = a.Long, teamBseasonalShortName = b.Short, teamBseasonalLongName = b.Long,
                gameName = g.Report.gamedata.gamename, goalsA = g.GoalsHome, goalsB = g.GoalsAway,
                gameStatus = g.Status, gameStatusAsText = StatusText[g.Status], liveTimeMMSS = MMSS(g.ClockSec),
                lastOnlineScoringAction = last.Item2 == null ? "" : MMSS(last.Item1) + " " + last.Item2,
                gameEndedInPhase = g.Final ? Period(g.ClockSec) : 0, gameEndedInPhaseSTR = !g.Final ? "" : g.Overtime ? "OT" : "REG",
                encounterID = g.Encounter, encounterName = enc?.Long ?? "", isPlayoff = enc != null,
                GWGplayerID = gwg == null ? 0 : PlayerOf(gwg.scoredByHomeTeam ? g.Home : g.Away, gwg.scoredBy)?.Id ?? 0,
                lengthOfPeriod = 1200, numberOfPeriods = 3, lengthOfOvertime = 300, numberOfOvertimes = 1,
                PowerplaySuccessTeamA = g.Report.HomeTeam.PowerplaySuccess, PowerplayOpportunitiesTeamA = g.Report.HomeTeam.PowerPlayOpp,
                PowerplaySuccessTeamB = g.Report.AwayTeam.PowerplaySuccess, PowerplayOpportunitiesTeamB = g.Report.AwayTeam.PowerPlayOpp,
                PenaltykillSuccessTeamA = g.Report.HomeTeam.ShorthandedSuccess, PenaltykillOpportunitiesTeamA = g.Report.HomeTeam.ShorthandedOpp,
                PenaltykillSuccessTeamB = g.Report.AwayTeam.ShorthandedSuccess, PenaltykillOpportunitiesTeamB = g.Report.AwayTeam.ShorthandedOpp,
                shotsOnGoalperPeriod1ByTeamA = g.Report.HomeTeam.shotsOnGoalPer1, shotsOnGoalperPeriod2ByTeamA = g.Report.HomeTeam.shotsOnGoalPer2,
                shotsOnGoalperPeriod3ByTeamA = g.Report.HomeTeam.shotsOnGoalPer3, shotsOnGoalperPeriodOVTByTeamA = g.Report.HomeTeam.shotsOnGoalPerOVT,
                shotsOnGoalperPeriod1ByTeamB = g.Report.AwayTeam.shotsOnGoalPer1, shotsOnGoalperPeriod2ByTeamB = g.Report.AwayTeam.shotsOnGoalPer2,
                shotsOnGoalperPeriod3ByTeamB = g.Report.AwayTeam.shotsOnGoalPer3, shotsOnGoalperPeriodOVTByTeamB = g.Report.AwayTeam.shotsOnGoalPerOVT,
            };
        }

        public clsSingleGameQuick QuickGame(Game g)
        {
            var s = SingleGame(g);
            return new clsSingleGameQuick
            {
                gameid = s.gameid, gameday = s.gameday, gameDate = s.gameDate, gameName = s.gameName, teamAid = s.teamAid, teamBid = s.teamBid,
                teamAseasonalShortName = s.teamAseasonalShortName, teamAseasonalLongName = s.teamAseasonalLongName,
                teamBseasonalShortName = s.teamBseasonalShortName, teamBseasonalLongName = s.teamBseasonalLongName,
                goalsA = s.goalsA, goalsB = s.goalsB, gameStatus = s.gameStatus, gameStatusAsText = s.gameStatusAsText, liveTimeMMSS = s.liveTimeMMSS,
                lastOnlineScoringAction = s.lastOnlineScoringAction, gameEndedInPhase = s.gameEndedInPhase, gameEndedInPhaseSTR = s.gameEndedInPhaseSTR
            };
        }

        // ---- encounters ----
        public clsEncounterData EncounterData(Encounter e)
        {
            var games = Games.Where(g => g.Encounter == e.Id && g.Final).ToList();
            int winsA = games.Count(g => (g.GoalsHome > g.GoalsAway) == (g.Home == e.TeamA));
            int winsB = games.Count - winsA;
            return new clsEncounterData
            {
                encounterID = e.Id, encounterPhase = e.Phase, divisionID = e.Division, longName = e.Long, shortName = e.Short, bestOf = e.BestOf,
                teamAid = e.TeamA, teamBid = e.TeamB, gamesWonTeamA = winsA, gamesWonTeamB = winsB, isDecided = Math.Max(winsA, winsB) > e.BestOf / 2
            };
        }

        // ---- player statistics ----
        // A player's figures over the given final games: skaters from goals, assists and penalties (power-play and short-handed
        // goals from the strength that clsGamestrength left on the penalties), goalkeepers from the shots and goals against while in net.
        public clsPlayerHiScore PlayerStats(Player p, IEnumerable<Game> games)
        {
            var team = TeamOf(p.TeamId);
            var h = new clsPlayerHiScore(p.Id.ToString(), p.Last, p.First)
            {
                jerseynr = p.Jersey.ToString(), positionAsSTR = p.Pos, teamShortname = team.Short, height = p.Height, weight = p.Weight
            };
            foreach (var g in games.Where(g => g.Final && (g.Home == p.TeamId || g.Away == p.TeamId)))
            {
                bool home = g.Home == p.TeamId;
                if (p.Pos == "GK" && (home ? g.GkHome : g.GkAway) != p.Jersey) continue;
                h.gamesPlayed++;
                int gf = home ? g.GoalsHome : g.GoalsAway, ga = home ? g.GoalsAway : g.GoalsHome;
                if (gf > ga) h.gamesWon++; else h.gamesLost++;
                foreach (var gl in g.Report.goals.Where(x => x.scoredByHomeTeam == home))
                {
                    if (gl.scoredBy == p.Jersey) { h.goalsScored++; if (gl.gameStrength > 0) h.goalsScoredOnPowerPlay++; if (gl.gameStrength < 0) h.goalsScoredWhileShortHanded++; }
                    if (gl.assistBy == p.Jersey || gl.assist2By == p.Jersey) h.assists++;
                }
                foreach (var pn in g.Report.penalties.Where(x => x.isHomeTeam == home && x.offender == p.Jersey))
                {
                    h.penaltyMinutes += pn.pim;
                    if (pn.pim == 2) h.penaltiesMINOR++; else if (pn.pim == 5) h.penaltiesMAJOR++; else if (pn.pim == 10) h.penaltiesMISC++; else if (pn.pim == 20) h.penaltiesGAMI++; else h.penaltiesMATCH++;
                }
                if (p.Pos == "GK")
                {
                    h.playedAsGK++;
                    h.goalsAgainst += ga;
                    h.shotsAgainst += (home ? g.Report.AwayTeam : g.Report.HomeTeam).shotsOnGoalTotal;
                }
            }
            h.points = h.goalsScored + h.assists;
            return h;
        }
    }
}
