namespace EvsaRen
{
    /// <summary>
    /// Rules of the game clock: regular periods, overtime and game winning shots.
    /// </summary>
    public class GametimeDefinition
    {
        public int PeriodNum { get; set; }
        public int PeriodLengthInSeconds { get; set; }
        public bool HasOvertime { get; set; }
        public bool HasUnlimitedOvertime { get; set; }
        public int OvertimeLengthInSeconds { get; set; }
        public bool HasGameWinningShots { get; set; }
    }
}
