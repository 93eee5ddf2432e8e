using System.Collections.Generic;

namespace EvsaRen
{
    /// <summary>
    /// Players of both teams and whether they are on the ice at one game time; shared over the
    /// sync store (lists TOIHOME / TOIAWAY).
    /// </summary>
    public class TimeOnIceTeamSnapshot
    {
        public string GameTimeMMSS { get; set; }
        public List<SinglePlayerSnapshot> PlayersHome { get; set; } = new List<SinglePlayerSnapshot>();
        public List<SinglePlayerSnapshot> PlayersAway { get; set; } = new List<SinglePlayerSnapshot>();
    }

    public class SinglePlayerSnapshot
    {
        public int JerseyNr { get; set; }
        public bool IsOnIce { get; set; }
        public bool IsGoalkeeper { get; set; }
    }
}
