// Stand-in for the LOS SOAP web service iLOSwebservice (the real server can't be had): the operations that
// 014's Form1 calls, with the proxies' wire names (Namespace http://tempuri.org/, parameter names as in
// 014 localWS/iLOSwebservice.vb), answered from the LeagueData it holds on 005's LOSwebservice classes.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using System.ServiceModel;
using LOSwebservice;

namespace LOSSoapService
{
    [ServiceContract(Name = "iLOSwebservice", Namespace = "http://tempuri.org/")]
    public interface iLOSwebservice
    {
        [OperationContract] clsAllGames getGamesOfLeague(int customerID, string userPWD, int leagueID);
        [OperationContract] clsAllGames getGamesOfLeagueDateOnly(int customerID, string userPWD, int leagueID, string datum);
        [OperationContract] clsSingleGameQuick[] getGamesOfLeagueGameDayOnly(int customerID, string userPWD, int leagueID, int gameday);
        [OperationContract] clsAllTeams getTeamsOfLeague(int customerID, string userPWD, int leagueID);
        [OperationContract] clsAllTeams getTeamsOfLeagueSortable(int customerID, string userPWD, int leagueID, int selectionMode);
        [OperationContract] clsAllTeams getLeagueStandings(int customerID, string userPWD, int divisionID);
        [OperationContract] clsSingleTeam[] getLeagueTable(int customerID, string userPWD, int divisionID, int gameday, int AllHomeAway, int compareDay);
        [OperationContract] clsSingleTeam[] getLeagueTableFromToGameday(int customerID, string userPWD, int divisionID, int gamedayFrom, int gamedayTo, int AllHomeAway);
        [OperationContract] int lastCompletedGameDay(int customerID, string userPWD, int divisionID);
        [OperationContract] clsAllPlayers getPlayersOfTeamOfLeague(int customerID, string userPWD, int leagueID, int teamID);
        [OperationContract] CompleteGameReport getCALRAFEN();
        [OperationContract] clsPlayerHiScore[] getPlayersSYTAVIOHiScoresSorted(int customerID, string userPWD, int seasonLimit, int positionLimit, int showPlayersWithZeroGames, int sortParam);
        [OperationContract] clsSingleTeamFeverValues[] getFeverValues(int customerID, string userPWD, int divID, int AllHomeAway);
        [OperationContract] string configureWebservice(bool lesen, string daten, string code);
        [OperationContract] clsPlayerHiScore getSinglePlayerDataSYTAVIO(int customerID, string userPWD, int seasonID, int pid);
        [OperationContract] clsEncounterData[] getEncounterData(int customerID, string userPWD, int leagueID, string encounterPhase);
        [OperationContract] clsEncounterData getSingleEncounterData(int customerID, string userPWD, int leagueID, int encounterID);
        [OperationContract] clsSingleGameQuick[] getGamesFromEncounter(int customerID, string userPWD, int leagueID, int encounterID);
    }

    [ServiceBehavior(InstanceContextMode = InstanceContextMode.Single, ConcurrencyMode = ConcurrencyMode.Single, IncludeExceptionDetailInFaults = true)]
    public class LosService : iLOSwebservice
    {
        readonly LeagueData d;
        public LosService(LeagueData data) { d = data; }

        clsAllGames Games(int customerID, string userPWD, int leagueID, IEnumerable<Game> games)
        {
            var all = new clsAllGames(customerID, userPWD, leagueID);
            all.allGames.AddRange(games.Select(d.SingleGame));
            return all;
        }

        public clsAllGames getGamesOfLeague(int customerID, string userPWD, int leagueID) => Games(customerID, userPWD, leagueID, d.GamesOfLeague(leagueID));

        public clsAllGames getGamesOfLeagueDateOnly(int customerID, string userPWD, int leagueID, string datum)
        {
            var day = DateTime.Parse(datum, CultureInfo.InvariantCulture).Date;
            return Games(customerID, userPWD, leagueID, d.GamesOfLeague(leagueID).Where(g => g.Date.Date == day));
        }

        public clsSingleGameQuick[] getGamesOfLeagueGameDayOnly(int customerID, string userPWD, int leagueID, int gameday) =>
            d.GamesOfLeague(leagueID).Where(g => g.Day == gameday).Select(d.QuickGame).ToArray();

        public clsAllTeams getTeamsOfLeague(int customerID, string userPWD, int leagueID) => getTeamsOfLeagueSortable(customerID, userPWD, leagueID, 0);

        // selectionMode as clsAllTeams reads it: 1 takes the id as a division, the other modes as a league.
        public clsAllTeams getTeamsOfLeagueSortable(int customerID, string userPWD, int leagueID, int selectionMode)
        {
            var all = new clsAllTeams(customerID, userPWD, selectionMode, leagueID, 0, 0);
            all.allTeams.AddRange(d.Table(selectionMode == 1 ? d.Games.Where(g => g.Division == leagueID) : d.GamesOfLeague(leagueID), 0));
            return all;
        }

        // The current standings; the rank change is the one since the last completed game day.
        public clsAllTeams getLeagueStandings(int customerID, string userPWD, int divisionID)
        {
            var all = new clsAllTeams(customerID, userPWD, 1, divisionID, 0, 0);
            all.allTeams.AddRange(d.DivisionTable(divisionID, 1, int.MaxValue, 0, d.LastCompletedGameDay(divisionID) - 1));
            return all;
        }

        public clsSingleTeam[] getLeagueTable(int customerID, string userPWD, int divisionID, int gameday, int AllHomeAway, int compareDay) =>
            d.DivisionTable(divisionID, 1, gameday, AllHomeAway, compareDay).ToArray();

        public clsSingleTeam[] getLeagueTableFromToGameday(int customerID, string userPWD, int divisionID, int gamedayFrom, int gamedayTo, int AllHomeAway) =>
            d.DivisionTable(divisionID, gamedayFrom, gamedayTo, AllHomeAway, gamedayTo - 1).ToArray();

        public int lastCompletedGameDay(int customerID, string userPWD, int divisionID) => d.LastCompletedGameDay(divisionID);

        public clsAllPlayers getPlayersOfTeamOfLeague(int customerID, string userPWD, int leagueID, int teamID)
        {
            var all = new clsAllPlayers(customerID, userPWD, 0, teamID, leagueID, 0);
            var games = d.GamesOfLeague(leagueID).ToList();
            if (!d.TeamsIn(games).Contains(teamID)) return all;
            foreach (var p in d.Players.Where(p => p.TeamId == teamID))
            {
                var h = d.PlayerStats(p, games);
                all.allPlayers.Add(new clsSinglePlayer(p.Id.ToString(), p.Jersey, p.Last, p.First, "", p.Pos, "1")
                {
                    gamesPlayed = h.gamesPlayed, goalsScored = h.goalsScored, assists = h.assists, points = h.points, penaltyMinutes = h.penaltyMinutes,
                    goalsAgainst = h.goalsAgainst, shotsAgainst = h.shotsAgainst, height = p.Height, weight = p.Weight
                });
            }
            return all;
        }

        // The report of the game running now (the latest live game), else of the latest final game.
        public CompleteGameReport getCALRAFEN() =>
            d.Games.Where(g => g.Status > 0).OrderByDescending(g => g.Status == 1).ThenByDescending(g => g.Date).ThenByDescending(g => g.Id).First().Report;

        // seasonLimit: -1 all seasons, else the season's year; positionLimit: -1 all, 1 goalkeepers, 2 field players;
        // showPlayersWithZeroGames: 1 also players without a game; sortParam: 1 goals, 2 assists, 3 penalty minutes,
        // 4 save percentage, 5 points (then goals), any other by name.
        public clsPlayerHiScore[] getPlayersSYTAVIOHiScoresSorted(int customerID, string userPWD, int seasonLimit, int positionLimit, int showPlayersWithZeroGames, int sortParam)
        {
            var games = d.Games.Where(g => seasonLimit == -1 || g.Season == seasonLimit).ToList();
            var list = d.Players.Where(p => positionLimit == -1 || (positionLimit == 1) == (p.Pos == "GK"))
                .Select(p => d.PlayerStats(p, games)).Where(h => showPlayersWithZeroGames == 1 || h.gamesPlayed > 0);
            Func<clsPlayerHiScore, double> key;
            switch (sortParam)
            {
                case 1: key = h => h.goalsScored; break;
                case 2: key = h => h.assists; break;
                case 3: key = h => h.penaltyMinutes; break;
                case 4: key = h => h.savePercentage; break;
                case 5: key = h => h.points * 1000 + h.goalsScored; break;
                default: return list.OrderBy(h => h.lastName).ThenBy(h => h.firstName).ToArray();
            }
            return list.OrderByDescending(key).ThenBy(h => h.lastName).ToArray();
        }

        // One value per completed game day for each team of the division: its rank after that day.
        public clsSingleTeamFeverValues[] getFeverValues(int customerID, string userPWD, int divID, int AllHomeAway)
        {
            var days = Enumerable.Range(1, d.LastCompletedGameDay(divID)).Select(day => d.DivisionTable(divID, 1, day, AllHomeAway, 0)).ToList();
            return d.TeamsIn(d.Games.Where(g => g.Division == divID)).Select(id => new clsSingleTeamFeverValues
            {
                teamid = id, feverValues = days.Select(t => t.First(r => r.teamid == id).tableRank).ToList()
            }).ToArray();
        }

        // Stores the configuration text under its code (lesen False) or reads back what is stored under it (lesen True).
        public string configureWebservice(bool lesen, string daten, string code)
        {
            if (lesen) return d.Config.TryGetValue(code ?? "", out var v) ? v : "";
            d.Config[code ?? ""] = daten;
            return "stored";
        }

        // seasonID is the league (season) whose final games are counted.
        public clsPlayerHiScore getSinglePlayerDataSYTAVIO(int customerID, string userPWD, int seasonID, int pid)
        {
            var p = d.Players.FirstOrDefault(x => x.Id == pid);
            if (p == null) throw new FaultException("player " + pid + " not found");
            return d.PlayerStats(p, d.GamesOfLeague(seasonID));
        }

        IEnumerable<Encounter> EncountersOf(int leagueID) => d.Encounters.Where(e => d.Divisions.Any(v => v.Id == e.Division && v.LeagueId == leagueID));

        // An empty phase lists every encounter of the league.
        public clsEncounterData[] getEncounterData(int customerID, string userPWD, int leagueID, string encounterPhase) =>
            EncountersOf(leagueID).Where(e => string.IsNullOrEmpty(encounterPhase) || e.Phase == encounterPhase).Select(d.EncounterData).ToArray();

        public clsEncounterData getSingleEncounterData(int customerID, string userPWD, int leagueID, int encounterID)
        {
            var e = EncountersOf(leagueID).FirstOrDefault(x => x.Id == encounterID);
            if (e == null) throw new FaultException("encounter " + encounterID + " not found");
            return d.EncounterData(e);
        }

        public clsSingleGameQuick[] getGamesFromEncounter(int customerID, string userPWD, int leagueID, int encounterID) =>
            d.GamesOfLeague(leagueID).Where(g => g.Encounter == encounterID).Select(d.QuickGame).ToArray();
    }
}
