/*
 * Models a penalty against one team, with its start, its end, the clock time it was called at and
 * its length class. The factory methods default the end to the start plus 120 for minors or 300
 * for majors, and the clock time to the start. Analyze fills SituationsDuringPenalty with the
 * spans where the penalty is active, and the goal and opportunity checks here read that list.
 */
using e_grep.Gamereport;
using System.Collections.Generic;
using System.Diagnostics;
using System.Linq;

namespace PowerplayAnalyzer
{
    [DebuggerDisplay("Penalty: {StartTime.MMSS}-{EndTime.MMSS}, {AgainstHomeTeam}, {PenaltyLength}")]
    public class Penalty
    {
        public const int MINOR_LENGTH_SEC = 120;
        public const int MAJOR_LENGTH_SEC = 300;

        public Penalty()
        {
            // Starts empty so that AddSituationsToPenalties can append without creating the list.
            this.SituationsDuringPenalty = new List<GameSituation>();
        }

        public static Penalty Home_Minor(GameTime start, GameTime? end = null, GameTime? clockTime = null)
        {
            // An explicit end overrides the default: a start of 600 alone ends at 720, while an
            // end of 650 makes IsShorterThanCalled true.
            return new Penalty { StartTime = start, EndTime = end ?? start + MINOR_LENGTH_SEC, AgainstHomeTeam = true, PenaltyLength = PenaltyLengthEnum.MINOR, ClockTime = clockTime ?? start };
        }

        public static Penalty Home_Major(GameTime start, GameTime? end = null, GameTime? clockTime = null)
        {
            return new Penalty { StartTime = start, EndTime = end ?? start + MAJOR_LENGTH_SEC, AgainstHomeTeam = true, PenaltyLength = PenaltyLengthEnum.MAJOR, ClockTime = clockTime ?? start };
        }

        public static Penalty Away_Minor(GameTime start, GameTime? end = null, GameTime? clockTime = null)
        {
            return new Penalty { StartTime = start, EndTime = end ?? start + MINOR_LENGTH_SEC, AgainstHomeTeam = false, PenaltyLength = PenaltyLengthEnum.MINOR, ClockTime = clockTime ?? start };
        }

        public static Penalty Away_Major(GameTime start, GameTime? end = null, GameTime? clockTime = null)
        {
            return new Penalty { StartTime = start, EndTime = end ?? start + MAJOR_LENGTH_SEC, AgainstHomeTeam = false, PenaltyLength = PenaltyLengthEnum.MAJOR, ClockTime = clockTime ?? start };
        }

        /// <summary>
        /// Penalty start time
        /// </summary>
        public GameTime StartTime { get; set; }

        /// <summary>
        /// Penalty end time
        /// </summary>
        public GameTime EndTime { get; set; }

        /// <summary>
        /// Length of the penalty as enum
        /// </summary>
        public PenaltyLengthEnum PenaltyLength { get; set; }

        /// <summary>
        /// Is this penalty against the home team?
        /// </summary>
        public bool AgainstHomeTeam { get; set; }

        /// <summary>
        /// Game clock running out at the start time
        /// </summary>
        public GameTime ClockTime { get; set; }

        /// <summary>
        /// The called length, which the coincidental detector uses to recognise regular penalties
        /// and IsShorterThanCalled compares against.
        /// </summary>
        public int DefaultLength => PenaltyLength == PenaltyLengthEnum.MAJOR ? MAJOR_LENGTH_SEC : MINOR_LENGTH_SEC;

        /// <summary>
        /// All GameSituations during the penalty in correct order
        /// </summary>
        public List<GameSituation> SituationsDuringPenalty { get; private set; }

        /// <summary>
        /// Goals come out in the order of the situations and the goals within them.
        /// </summary>
        public IEnumerable<Goal> GoalsDuringPenalty => SituationsDuringPenalty.SelectMany(s => s.GoalsDuringSituation);

        /// <summary>
        /// True if any span of this penalty in which the asked team has fewer players on the bench
        /// ends after the goal. For example, an away major from 600 to 900 with a 0:1 span from 600
        /// to 900 and a home goal at 700 gives 900 &gt; 700, so it is true for home.
        /// </summary>
        internal bool HasOpportunityAfter(Goal goal, bool forHome)
        {
            if (forHome)
            {
                return SituationsDuringPenalty.Any(s => s.AwayTeamPlayersOnBench > s.HomeTeamPlayersOnBench && s.EndTime > goal.Gametime);
            }
            else
            {
                return SituationsDuringPenalty.Any(s => s.AwayTeamPlayersOnBench < s.HomeTeamPlayersOnBench && s.EndTime > goal.Gametime);
            }
        }

        /// <summary>
        /// The comparison is strict: a minor from 600 to 650 lasts 50 &lt; 120 and counts, but one
        /// lasting exactly 120 does not.
        /// </summary>
        internal bool IsShorterThanCalled => EndTime - StartTime < DefaultLength;
    }
}
