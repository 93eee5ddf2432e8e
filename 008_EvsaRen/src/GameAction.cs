namespace EvsaRen
{
    /// <summary>
    /// Team of a game action; LOS sends it as an int (0 = home, 1 = away).
    /// </summary>
    public enum TeamSide
    {
        Home = 0,
        Away = 1
    }

    public enum ShotType
    {
        Goal,
        Save,
        Miss,
        Blocked,
        FannedMiss
    }

    /// <summary>
    /// One recorded action of a game (shot or faceoff) with the period, the game time and the
    /// jersey numbers of the players involved.
    /// </summary>
    public abstract class GameAction
    {
        public bool IsDeleted { get; set; }
        public int? Period { get; set; }
        public TeamSide Team { get; set; }
        public int? PlayerNr { get; set; }
        public int? OpponentPlayerNr { get; set; }
        public string GametimeMMSS { get; set; }
        public bool HomeTeamPlaysFromLeftToRight { get; set; }

        /// <summary>
        /// Subtype text as the recording tools name it ("GOAL", "SAVE", "BLOCKED", ...).
        /// </summary>
        public virtual string ActionSubType => null;
    }

    public class ShotAction : GameAction
    {
        public ShotType ShotType { get; set; }

        public override string ActionSubType
        {
            get
            {
                switch (ShotType)
                {
                    case ShotType.Goal: return "GOAL";
                    case ShotType.Save: return "SAVE";
                    case ShotType.Blocked: return "BLOCKED";
                    case ShotType.FannedMiss: return "FANNED";
                    default: return "MISS";
                }
            }
        }
    }

    public class FaceoffAction : GameAction
    {
    }
}
