/*
 * Checks GameReportXmlConverter by reading a hand-written report XML, writing it back to a string
 * and a file, and reading both again; AssertReportContent checks the same values after each pass.
 * A second test saves a new report the way the main program does: compressed, encrypted and
 * prefixed with [HD]. It then loads the report through XmlLoader, with the key set in the static
 * MAGIC_COLOR, before handing the document to the converter. The XML mixes formats the reader must
 * convert: MMSS times, period length in minutes, two birthdate layouts, and coded strength and
 * special fields.
 */
using System;
using System.IO;
using System.Linq;
using System.Net;
using System.Security;
using System.Text;
using e_grep.Gamereport;
using HDCryptTools;
using Xunit;

namespace Models.Tests
{
    public class GameReportTests
    {
        /// <summary>
        /// The away goalie's ga is empty and the scorer has no shots element, so the reader must
        /// cope with both blank and absent values.
        /// </summary>
        private const string ReportXml = @"<?xml version=""1.0"" encoding=""utf-8""?>
<game>
  <gamedata><creator>test</creator><gamename>HOM-AWY</gamename><gameid>4711</gameid>
    <teama>Home Club</teama><teamb>Away Club</teamb><teamashort>HOM</teamashort><teambshort>AWY</teambshort>
    <teamaid>11</teamaid><teambid>22</teambid><gamedate>2024-01-15</gamedate><begintime>19:30</begintime>
    <spectators>1234</spectators><periodlength>20</periodlength><periodnum>3</periodnum>
    <overtimelength>5</overtimelength><overtimenum>1</overtimenum><gwsshots>3</gwsshots></gamedata>
  <playersA>
    <player><jerseynr>30</jerseynr><name1>Keeper</name1><name2>Karl</name2><name3>Kurt</name3><position>G</position>
      <line>1</line><birthdate>2001-02-03</birthdate><startingsix>Y</startingsix><id>101</id></player>
    <player><jerseynr>17</jerseynr><name1>Scorer</name1><name2>Sam</name2><position>F</position><extra1>7</extra1><extra2>5</extra2><id>102</id></player>
  </playersA>
  <playersB>
    <player><jerseynr>1</jerseynr><name1>Goalie</name1><name2>Gus</name2><position>G</position><birthdate>15.03.1999</birthdate><id>201</id></player>
  </playersB>
  <goalsA>
    <goal><goalnr>1</goalnr><time>0512</time><player>17</player><assist>30</assist><assist2>-1</assist2><gamestrength>PP1</gamestrength><special>EN</special></goal>
  </goalsA>
  <penaltiesB>
    <penalty><time>0430</time><player>1</player><pim>2</pim><offence>HOOK</offence><start>0430</start><end>0512</end><extra5>1</extra5><extra6>X</extra6></penalty>
  </penaltiesB>
  <timeouta>1234</timeouta>
  <GKRecords><GKrecordB><goalkeeper>1</goalkeeper><time>6000</time><ga></ga></GKrecordB></GKRecords>
</game>";

        private static void AssertReportContent(CompleteGameReport gr)
        {
            Assert.Equal(4711, gr.gamedata.gameid);
            Assert.Equal("Home Club", gr.HomeTeam.teamName);
            Assert.Equal("AWY", gr.AwayTeam.teamShortName);
            Assert.Equal(22, gr.AwayTeam.teamid);
            // gamedate and begintime are joined into one start time.
            Assert.Equal(new DateTime(2024, 1, 15, 19, 30, 0), gr.gamedata.ScheduledGameStart);
            Assert.Equal(1234, gr.gamedata.Attendance);
            // periodlength is given in minutes: 20 becomes 1200 seconds.
            Assert.Equal(1200, gr.gamedata.periodLengthSec);
            // timeouta is kept as the single entry with its value 1234 unchanged, not converted to
            // seconds.
            Assert.Equal(new[] { 1234 }, gr.HomeTeam.arrayOfTimeouts);

            // Players keep the order they have in the file, keeper first.
            Assert.Equal(new[] { "30", "17" }, gr.playersHome.Select(p => p.playerJerseyNr));
            var keeper = gr.playersHome.GetPlayerByJersey("30");
            Assert.Equal("Kurt", keeper.middleName);
            Assert.Equal(new DateTime(2001, 2, 3), keeper.dateOfBirth);
            Assert.True(keeper.isStartingPlayer);
            Assert.Equal(101, keeper.playerid);
            var scorer = gr.playersHome.GetPlayerByJersey("17");
            Assert.Equal(7, scorer.faceoffSuccess);
            // extra1 gives faceoffSuccess 7, and faceoffOpp is 12, the sum of extra1 and extra2 (7
            // + 5).
            Assert.Equal(12, scorer.faceoffOpp);
            // no shots recorded stays null, not 0
            Assert.Null(scorer.shotsOnGoal);
            var goalie = gr.playersAway.Single();
            Assert.False(goalie.isHomeTeam);
            // The away birthdate is written day first with dots, unlike the home one, and must
            // parse to the same kind of value.
            Assert.Equal(new DateTime(1999, 3, 15), goalie.dateOfBirth);
            // an away record with an empty ga reads as 0, as a home one does
            Assert.Equal(0, gr.gkRecords.Single(r => !r.isHome && r.goalKeeper == 1).goalsAgainst);

            var goal = gr.goals.Single();
            Assert.True(goal.scoredByHomeTeam);
            // Goal time 0512 is 5 min 12 s, or 312 seconds. The goal sits in goalsA, so it counts
            // for the home team.
            Assert.Equal(312, goal.gametime);
            Assert.Equal(17, goal.scoredBy);
            Assert.Equal(30, goal.assistBy);
            // gamestrength PP1 is read as 1, and special EN sets the empty-net flag but not the
            // penalty-shot one.
            Assert.Equal(1, goal.gameStrength);
            Assert.True(goal.isEmptyNet);
            Assert.False(goal.isPShot);

            var penalty = gr.penalties.Single();
            Assert.False(penalty.isHomeTeam);
            // offence and extra6 are joined with a semicolon.
            Assert.Equal("HOOK;X", penalty.penaltyType);
            // pim 2 minutes is 120 seconds; start 0430 is 270 and end 0512 is 312, the same second
            // as the goal.
            Assert.Equal(120, penalty.penaltyLengthSeconds);
            Assert.Equal(270, penalty.starttime);
            Assert.Equal(312, penalty.endtime);
        }

        [Fact]
        public void GameReportXml_IsReadAndWrittenBack()
        {
            var converter = new GameReportXmlConverter(new GameSettings(), "tests");
            var report = converter.ReadGameReport(ReportXml);
            AssertReportContent(report);

            string file = Path.GetTempFileName();
            try
            {
                // Both the returned string and the written file are read back, so the two must
                // carry the same content.
                string written = converter.WriteToFileAndReturnString(report, file);
                AssertReportContent(converter.ReadGameReport(written));
                AssertReportContent(converter.ReadGameReport(File.ReadAllText(file)));
            }
            finally
            {
                File.Delete(file);
            }
        }

        /// <summary>
        /// A report created new is saved as the main program saves it (Form1.4.vb MakeNewStyleXMLSave:
        /// compressed with tag "HD", encrypted with the key, "[HD]" in front) and loaded as
        /// Session.InternalLoadFromXml loads it (XmlLoader with MAGIC_COLOR, then the converter).
        /// </summary>
        [Fact]
        public void NewReport_SavedEncrypted_IsLoadedByXmlLoader()
        {
            var key = new SecureString();
            foreach (char c in "test-key") key.AppendChar(c);

            var report = new CompleteGameReport();
            report.HomeTeam.teamName = "Home Club";
            report.AwayTeam.teamName = "Away Club";
            // An away goal at 754 seconds checks that team side and time survive compression and
            // encryption.
            report.goals.Add(new clsGoal { goalnr = 1, gametime = 754, scoredBy = 9, scoredByHomeTeam = false });

            string file = Path.GetTempFileName();
            try
            {
                var converter = new GameReportXmlConverter(new GameSettings(), "<default creator>");
                string xmlContent = converter.WriteToFileAndReturnString(report, file);
                var compressor = new clsCompressedString(new UTF8Encoding(false), "HD");
                compressor.UnCompressed = xmlContent;
                // The SecureString's characters become UTF-8 bytes for the encryption key, the
                // same secret XmlLoader later reads from MAGIC_COLOR.
                byte[] encryptionKey = Encoding.UTF8.GetBytes(new NetworkCredential("", key).Password);
                File.WriteAllText(file, "[HD]" + HDCrypt.Encrypt(compressor.Compressed, encryptionKey));

                string saved = File.ReadAllText(file);
                Assert.StartsWith("[HD]", saved);
                // The team name must not appear in plain text, which shows the content really is
                // encrypted.
                Assert.DoesNotContain("Home Club", saved);

                // MAGIC_COLOR is static, so it applies to every later LoadXmlDoc call in the
                // process until it is set again.
                XmlLoader.MAGIC_COLOR = key;
                var xdoc = XmlLoader.LoadXmlDoc(saved, true, true);
                // The decrypted, decompressed text starts with the game, gamedata and creator
                // elements the converter wrote.
                Assert.Contains("<game><gamedata><creator>", xdoc.InnerXml);
                var loaded = converter.ReadGameReport(xdoc);
                Assert.Equal("Away Club", loaded.AwayTeam.teamName);
                var goal = loaded.goals.Single();
                Assert.False(goal.scoredByHomeTeam);
                Assert.Equal(754, goal.gametime);
                Assert.Equal(9, goal.scoredBy);

                var wrongKey = new SecureString();
                wrongKey.AppendChar('x');
                // A one-character key that differs from the one used to encrypt.
                XmlLoader.MAGIC_COLOR = wrongKey;
                // A file it cannot decrypt gives an empty document, which the session ignores.
                Assert.Equal("", XmlLoader.LoadXmlDoc(saved, true, true).InnerXml);
            }
            finally
            {
                File.Delete(file);
            }
        }
    }
}
