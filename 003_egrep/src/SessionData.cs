/*
 * Holds per-session game data and adds helpers that pull the scorekeeper, the first referee and
 * the attendance out of a game report. Each helper defaults to the session's own report and
 * returns an empty string when there is none.
 */
using e_grep.Gamereport;
using System.Linq;

namespace e_grep
{
    public class SessionData
    {
        public int GAME_ID { get; set; }

        /// <summary>
        /// Starts as an empty report rather than null, and only code in this assembly can replace
        /// it.
        /// </summary>
        public CompleteGameReport Gamereport { get; internal set; } = new CompleteGameReport();
        public string SFS_GAMEREPORT_SERIALIZED { get; set; }
        public string SYNC_CLOCK_ADDRESS { get; set; }
        public string SYNC_CLOCK_PORT { get; set; }
        public string SYNC_CLOCK_USERNAME { get; set; }
        public string SYNC_CLOCK_PASSWORD { get; set; }
    }

    public static class SessionExtensions
    {


        public static string GetScoreKeeper (this Session session, CompleteGameReport gr = null)
        {
            if (gr == null)
                gr = session.Data.Gamereport;
            if (gr == null)
                return "";
            // Only the first official with this function name is used; if none is found, the
            // result is an empty string.
            var gameOfficial = gr.gameOfficials.Where(go => go.functionName == "SCOREKEEPER").FirstOrDefault();
            if (gameOfficial != null)
            {
                var parser = GameOfficialParser.Create();
                return parser.FormatGameOfficial(gameOfficial);
            }
            return "";
        }

        public static string GetReferee(this Session session, CompleteGameReport gr = null)
        {
            if (gr == null)
                gr = session.Data.Gamereport;
            if (gr == null)
                return "";
            // Same lookup as for the scorekeeper, using the REF1 function.
            var gameOfficial = gr.gameOfficials.Where(go => go.functionName == "REF1").FirstOrDefault();
            if (gameOfficial != null)
            {
                var parser = GameOfficialParser.Create();
                return parser.FormatGameOfficial(gameOfficial);
            }
            return "";
        }


        public static string GetAttendance(this Session session, CompleteGameReport gr = null)
        {
            if (gr == null)
                gr = session.Data.Gamereport;
            if (gr == null)
                return "";
            return gr.gamedata.Attendance.ToString();

        }
    }
}
