using e_grep.Gamereport;
using System.Collections.Generic;
using System.Collections.Immutable;
using System.Diagnostics;

namespace PowerplayAnalyzer
{
    /// <summary>
    /// A GameSituation is a timespan of the game without changes in the penalty situation.
    /// Which means people enter or leave the bench, penalties end or start.
    /// </summary>
    [DebuggerDisplay("Situation: {StartTime.MMSS}-{EndTime.MMSS}, {HomeTeamPlayersOnBench}:{AwayTeamPlayersOnBench}")]
    public class GameSituation
    {
        /// <summary>
        /// Creates a new GameSituation
        /// </summary>
        /// <param name="start">When did this situation start?</param>
        /// <param name="end">When did this situation end?</param>
        /// <param name="homePlayersOnBench">How many home players are waiting on the bench?</param>
        /// <param name="awayPlayersOnBench">How many away players are waiting on the bench?</param>
        /// <param name="activePenalties">Which penalties are active during this situation?</param>
        public GameSituation(GameTime start, GameTime end, int homePlayersOnBench, int awayPlayersOnBench, IEnumerable<Penalty> activePenalties)
        {
            StartTime = start;
            EndTime = end;
            HomeTeamPlayersOnBench = homePlayersOnBench;
            AwayTeamPlayersOnBench = awayPlayersOnBench;
            // The penalty list is immutable because the split situations share it and each adds
            // its own penalty.
            ActivePenalties = activePenalties != null ? ImmutableList<Penalty>.Empty.AddRange(activePenalties) : ImmutableList<Penalty>.Empty;
            GoalsDuringSituation = new List<Goal>();
        }

        /// <summary>
        /// One situation over the whole game with nobody on either bench, which penalties then
        /// split.
        /// </summary>
        public static GameSituation GetStartSituation(GameTime gameEndTime)
        {
            return new GameSituation(0, gameEndTime, 0, 0, null);
        }

        public int Duration => EndTime - StartTime;

        /// <summary>
        /// Which time started this situation?
        /// </summary>
        public GameTime StartTime { get; private set; }

        /// <summary>
        /// When did this situation end?
        /// </summary>
        public GameTime EndTime { get; private set; }

        /// <summary>
        /// How many players are waiting on the home teams bench
        /// </summary>
        public int HomeTeamPlayersOnBench { get; private set; }

        /// <summary>
        /// How many players are waiting on the away teams bench
        /// </summary>
        public int AwayTeamPlayersOnBench { get; private set; }

        /// <summary>
        /// Which penalties are active during this situation?
        /// </summary>
        public ImmutableList<Penalty> ActivePenalties { get; private set; }

        /// <summary>
        /// Which goals were scored during this situation?
        /// </summary>
        public List<Goal> GoalsDuringSituation { get; private set; }


        /// <summary>
        /// Returns the parts of this situation cut at the penalty's start and end; parts inside the
        /// penalty get one more player on the penalised team's bench and the penalty in their
        /// active list. Sizes: 1, 2 or 3 parts. Touching intervals count as no overlap, since the
        /// penalty interval is half-open.
        /// </summary>
        public IEnumerable<GameSituation> SplitBy(Penalty penalty)
        {
            // Gibt es überhaupt eine Schnittmenge?
            var awayBenchDiff = penalty.AgainstHomeTeam ? 0 : 1;
            var homeBenchDiff = penalty.AgainstHomeTeam ? 1 : 0;
            if (this.StartTime >= penalty.EndTime || this.EndTime <= penalty.StartTime)
            {
                // Nein, dann einfach diese Situation zurückgeben!
                yield return this;
            }
            // Fällt die Strafe vollständig in diese Situation?
            else if (this.StartTime < penalty.StartTime && this.EndTime > penalty.EndTime)
            {
                yield return new GameSituation(this.StartTime, penalty.StartTime, this.HomeTeamPlayersOnBench, this.AwayTeamPlayersOnBench, this.ActivePenalties);
                yield return new GameSituation(penalty.StartTime, penalty.EndTime, this.HomeTeamPlayersOnBench + homeBenchDiff, this.AwayTeamPlayersOnBench + awayBenchDiff, this.ActivePenalties.Add(penalty));
                yield return new GameSituation(penalty.EndTime, this.EndTime, this.HomeTeamPlayersOnBench, this.AwayTeamPlayersOnBench, this.ActivePenalties);
            }
            // ----[--->----]----
            // ----[-------]-----
            else if (this.StartTime >= penalty.StartTime && this.EndTime <= penalty.EndTime)
            {
                yield return new GameSituation(this.StartTime, this.EndTime, this.HomeTeamPlayersOnBench + homeBenchDiff, this.AwayTeamPlayersOnBench + awayBenchDiff, this.ActivePenalties.Add(penalty));
            }
            // Liegt die Strafe am Anfang in der Situation und endet vorher?
            else if (this.StartTime < penalty.StartTime && this.EndTime <= penalty.EndTime)
            {
                yield return new GameSituation(this.StartTime, penalty.StartTime, this.HomeTeamPlayersOnBench, this.AwayTeamPlayersOnBench, this.ActivePenalties);
                yield return new GameSituation(penalty.StartTime, this.EndTime, this.HomeTeamPlayersOnBench + homeBenchDiff, this.AwayTeamPlayersOnBench + awayBenchDiff, this.ActivePenalties.Add(penalty));
            }
            // Startet die Situation während der Strafe und endet danach?
            else if (this.StartTime >= penalty.StartTime && this.EndTime > penalty.EndTime)
            {
                yield return new GameSituation(this.StartTime, penalty.EndTime, this.HomeTeamPlayersOnBench + homeBenchDiff, this.AwayTeamPlayersOnBench + awayBenchDiff, this.ActivePenalties.Add(penalty));
                yield return new GameSituation(penalty.EndTime, this.EndTime, this.HomeTeamPlayersOnBench, this.AwayTeamPlayersOnBench, this.ActivePenalties);
            }
            else
            {
                // The cases above cover every overlap, so this branch only guards the ordering of
                // the conditions.
                Debug.Assert(false, "Dieser Fall darf nicht auftreten!!!");
            }
        }
    }
}
