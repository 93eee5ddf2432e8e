/*
 * Converts an old-format game data package into the GameDataPackage that PowerplayAnalyzer
 * consumes. Penalties without an end time get one first, by changing the input objects in place.
 * They are then filtered and split into minor/major and 25-minute groups, and the two lists are
 * joined. Non-penalty-shot goals are copied over, and the joined penalty list goes through
 * DetectCoincidentialPenalties.
 */
using System.Collections.Generic;
using System.Linq;
using PowerplayAnalyzer;
using e_grep.Gamereport;
using Goal = PowerplayAnalyzer.Goal;
using Penalty = PowerplayAnalyzer.Penalty;

namespace QUAVEBEX.Code
{
    /// <summary>
    /// Used for transforming OLD data package into new
    /// </summary>
    public static class PowerplayAnalyzerPrepare
    {
        /// <summary>
        /// Prepare the data structure to be analyzed by PowerplayAnalyzer
        /// </summary>
        public static GameDataPackage CleanupUnnecessaryData(EgrepGameDataPackage egrepData)
        {
            // Penalties with an end time of zero or less get one here, before the filters below
            // read endtime. The end is capped at the game end: starting at 3500 s with 120 s
            // length gives 3620, which is past a 3600 s end, so 3600 is used.
            foreach (clsPenalty pen in
                from pen in egrepData.Penalties
                where pen.endtime <= 0
                select pen)
            {
                pen.endtime = pen.starttime + pen.penaltyLengthSeconds >=
                              egrepData.GameEndTime
                                  ? egrepData.GameEndTime
                                  : GameTime.FromSeconds(pen.starttime + pen.penaltyLengthSeconds);
            }

            // Keeps penalties that don't fall at the game end and are shorter than 600 seconds.
            // Zero-length penalties and those whose start equals their end are dropped. Any length
            // other than MINOR_LENGTH_SEC becomes MAJOR.
            List<Penalty> convertedMinorAndMajorPenalties =
                egrepData.Penalties
                    .Where(pen => pen.gametime != egrepData.GameEndTime.Seconds && pen.starttime != egrepData.GameEndTime &&
                        pen.penaltyLengthSeconds < 600 && pen.starttime != pen.endtime && pen.penaltyLengthSeconds != 0)
                                   .Select(pen => new Penalty
                                   {
                                       StartTime = GameTime.FromSeconds(pen.starttime),
                                       EndTime = GameTime.FromSeconds(pen.endtime),
                                       AgainstHomeTeam = pen.isHomeTeam,
                                       PenaltyLength = pen.penaltyLengthSeconds == Penalty.MINOR_LENGTH_SEC
                                                           ? PenaltyLengthEnum.MINOR
                                                           : PenaltyLengthEnum.MAJOR,
                                       ClockTime = pen.gametime
                                   }).ToList();


            // Penalties of exactly 1500 seconds (25*60) are kept here and ignore their stored end
            // time. They end MAJOR_LENGTH_SEC after their start instead and skip the
            // start-equals-end check.
            List<Penalty> convertedMatchPenalties =
                egrepData.Penalties
                                   .Where(pen => pen.gametime != egrepData.GameEndTime.Seconds && pen.starttime != egrepData.GameEndTime &&
                                                 pen.penaltyLengthSeconds == 25*60)
                                   .Select(pen => new Penalty
                                   {
                                       StartTime = GameTime.FromSeconds(pen.starttime),
                                       EndTime = GameTime.FromSeconds(pen.starttime + Penalty.MAJOR_LENGTH_SEC),
                                       AgainstHomeTeam = pen.isHomeTeam,
                                       PenaltyLength = PenaltyLengthEnum.MAJOR,
                                       ClockTime = pen.gametime
                                   }).ToList();

            // The two groups are joined, and the 25-minute ones go at the end.
            convertedMinorAndMajorPenalties.AddRange(convertedMatchPenalties);

            // Goals flagged isPShot are left out, and only the time and scoring side are carried
            // over.
            List<Goal> goalPacks =
                egrepData.Goals.Where(goal => !goal.isPShot).Select(
                    goal => new Goal
                    {
                        Gametime = GameTime.FromSeconds(goal.gametime),
                        ScoredByHomeTeam = goal.scoredByHomeTeam
                    }).ToList();


            return new GameDataPackage
            {
                Penalties = convertedMinorAndMajorPenalties.DetectCoincidentialPenalties(),
                Goals = goalPacks,
                GameEndTime = egrepData.GameEndTime
            };
        }
    }

    /// <summary>
    /// Input shape holding the old-format penalties and goals and the game end time used to cap
    /// penalty ends.
    /// </summary>
    public class EgrepGameDataPackage
    {
        public List<clsPenalty> Penalties { get; set; }
        public List<clsGoal> Goals { get; set; }
        public GameTime GameEndTime { get; set; }
    }
}
