/*
 * Groups roster status text, whether each team's roster is public, and the game status code for
 * one pre-check.
 */
namespace e_grep
{
    /// <summary>
    /// Speziell für die LOS-Vorabprüfung: 
    /// </summary>
    public class GameLineupStatusInfo
    {
        public string RosterStatus { get; set; }

        public bool HomeRosterIsPublic { get; set; }

        public bool AwayRosterIsPublic { get; set; }

        public int GameStatus { get; set; } // DataModel.CONST_GAME_STATUS_...
    }
}
