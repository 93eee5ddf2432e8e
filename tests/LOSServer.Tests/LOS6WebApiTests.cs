/*
 * Drives LOS6WebApi against a LeagueServer that serves the repository's league-data.json on a
 * loopback port, and checks what each online call returns for game 5001 and for unknown ids. xUnit
 * makes a new instance for each test. The constructor therefore starts a server on a new port with
 * a new temp folder, starts a Session from copied DEMO settings, and points its LOS_WEBSERVICE_URL
 * at that server before building the api. Dispose stops the server and removes the folder. A
 * second class round-trips a GameReport through UploadDataLib's Serialize and Deserialize.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Net;
using System.Net.Sockets;
using System.Threading.Tasks;
using e_grep;
using EvsaRen;
using SyveRa;
using UploadDataLib;
using Xunit;

namespace LOSServer.Tests
{
    /// <summary>
    /// The online jobs of e_grep through 011's LOS6WebApi, as the program calls it, against the league server
    /// stand-in started on a free loopback port for each test; the session is started from the shipped DEMO settings.
    /// </summary>
    public class LOS6WebApiTests : IDisposable
    {
        private static readonly string RepoRoot = FindRepoRoot();
        private readonly LeagueServer server;
        private readonly string arrived;
        private readonly LOS6WebApi api;

        public LOS6WebApiTests()
        {
            int port = FreePort();
            // The Guid gives each test its own folder for the files that arrive at the server, and
            // Dispose deletes that folder with everything in it.
            arrived = Path.Combine(Path.GetTempPath(), "los-tests-" + Guid.NewGuid().ToString("N"));
            server = new LeagueServer(LeagueData.Load(Path.Combine(RepoRoot, "stubs", "LOSServer", "data", "league-data.json")), arrived, port);
            server.Start();

            Session session = StartSession();
            // The shipped settings carry their own service address, so it is replaced before
            // LOS6WebApi is built from the session.
            session.Settings.LOS_WEBSERVICE_URL = $"http://localhost:{port}/api";
            api = new LOS6WebApi(session);
        }

        public void Dispose()
        {
            server.Stop();
            Directory.Delete(arrived, true);
        }

        [Fact]
        public async Task DownloadedEmptyGameReportLoadsAsTheGame()
        {
            GameReportForEgrep download = await api.GetEmptyGameReport(5001, true, true, false);
            EgrepAdditionalData additional = await api.GetEgrepAdditionalData(5001);

            // LoadFromXml works on Session.Current, the session StartSession created, and the
            // asserts below read its Data.
            Session.Current.LoadFromXml(download.XmlData);

            var report = Session.Current.Data.Gamereport;
            Assert.Equal(5001, Session.Current.Data.GAME_ID);
            Assert.Equal(101, report.HomeTeam.teamid);
            Assert.Equal("Northfield Wolves", report.AwayTeam.teamName);
            Assert.Equal(17, report.playersHome.Count);
            Assert.Contains(report.gameOfficials, o => o.functionName == "HEADCOACHAWAY");
            Assert.Equal(1200, download.GameRuleset.PeriodLengthSek);
            Assert.Single(download.SuspendedHomePlayers);
            Assert.Equal("CP-HCS-2026", additional.HomeTeamCommercialPermit);
        }

        [Fact]
        public async Task LastMinuteRosterPlayerTakesItsPositionFromTheId()
        {
            List<RosterPlayer> special = await api.GetSpecialPlayingPermissionPlayers(5001, 102);

            Assert.Equal("G", special.Single().position);
        }

        [Fact]
        public async Task GameAccessCodeIsTheGamesOwnOrNullForAnUnknownGame()
        {
            Assert.Equal("K7PX-3MQA", await api.GetGameAccessCode(5001));
            // 4711 has no entry in the league data, so the awaited call yields null.
            Assert.Null(await api.GetGameAccessCode(4711));
        }

        [Fact]
        public async Task BirthdatesAreFoundByPersonId()
        {
            List<PersonBirthdateInfo> dates = await api.GetPlayerbirthdates(new List<int> { 10101, 999 });

            // Id 999 has no birthdate, so it is left out rather than returned empty, and
            // Assert.Single fails on any other count.
            var found = Assert.Single(dates);
            Assert.Equal(10101, found.PersonId);
            Assert.Equal(new DateTime(1994, 10, 4), found.Birthdate);
        }

        [Fact]
        public async Task AddOnActionsBecomeShotsAndFaceoffsWithoutTheDeletedOnes()
        {
            List<GameAction> actions = await api.DownloadGameAddOnActions(5001);

            Assert.Equal(11, actions.Count);
            Assert.Equal(3, actions.OfType<FaceoffAction>().Count());
            var shots = actions.OfType<ShotAction>().ToList();
            Assert.Equal(2, shots.Count(s => s.ShotType == ShotType.Goal));
            Assert.Contains(shots, s => s.ShotType == ShotType.FannedMiss && s.Team == TeamSide.Home);
            // Game id 0 gives null rather than an empty list.
            Assert.Null(await api.DownloadGameAddOnActions(0));
        }

        private static Session StartSession()
        {
            // The startup folder has a fixed name and is shared by all tests. Copies overwrite
            // what is there, and Dispose does not remove the folder.
            string dir = Path.Combine(Path.GetTempPath(), "los-tests-startup");
            Directory.CreateDirectory(Path.Combine(dir, "settings"));
            Directory.CreateDirectory(Path.Combine(dir, "config"));
            string shipped = Path.Combine(RepoRoot, "002_egrep", "src");
            File.Copy(Path.Combine(shipped, "settings", "DEMO-settings.xml"), Path.Combine(dir, "settings", "DEMO-settings.xml"), true);
            foreach (var file in new[] { "penalties.xml", "goals.xml" })
                File.Copy(Path.Combine(shipped, "config", file), Path.Combine(dir, "config", file), true);
            return Session.InitSession(dir, "DEMO-settings.xml", "en", forceInit: true);
        }

        private static int FreePort()
        {
            // Port 0 lets the OS pick a free loopback port; the listener is stopped at once so the
            // server can bind that port.
            var l = new TcpListener(IPAddress.Loopback, 0);
            l.Start();
            int port = ((IPEndPoint)l.LocalEndpoint).Port;
            l.Stop();
            return port;
        }

        private static string FindRepoRoot()
        {
            var dir = new DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory);
            // Walks up from the test binary's folder until it finds one holding
            // stubs/LOSServer/data/league-data.json. Passing the file-system root leaves dir null,
            // which throws.
            while (dir != null && !File.Exists(Path.Combine(dir.FullName, "stubs", "LOSServer", "data", "league-data.json")))
                dir = dir.Parent;
            return dir?.FullName ?? throw new DirectoryNotFoundException("repository root");
        }
    }

    /// <summary>
    /// 011's binary download (UriBuilderExtensions.DownloadAsBinarySerialized) reads the bytes through
    /// UploadDataLib's Deserialize.
    /// </summary>
    public class BinaryDownloadTests
    {
        [Fact]
        public void DeserializeReadsTheExpectedTypeAndRefusesOthers()
        {
            var report = new GameReport { GameId = 5002, HomeTeam = "AAA", GameGuid = Guid.NewGuid(), ScheduledDate = DateTime.Today, Actions = new List<string> { "GOAL" } };
            // Serialize then Deserialize<GameReport> must give back the id, team, action and Guid.
            // A Hashtable's bytes must throw SerializationException instead of coming back as the
            // wrong type.
            var read = report.Serialize().Deserialize<GameReport>();
            Assert.Equal("5002 AAA GOAL " + report.GameGuid, $"{read.GameId} {read.HomeTeam} {read.Actions.Single()} {read.GameGuid}");
            Assert.Throws<System.Runtime.Serialization.SerializationException>(() => new System.Collections.Hashtable().Serialize().Deserialize<GameReport>());
        }
    }
}
