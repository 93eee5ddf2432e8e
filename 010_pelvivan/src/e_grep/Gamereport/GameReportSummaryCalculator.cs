/*
 * Builds a per-period summary of a game report. CalculateGameSummary copies shots on goal from
 * each team's stored per-period fields, then assigns every goal and penalty to a period by its
 * game time and counts or sums the ones matching the requested period. Period codes are 1–4 for
 * regulation, 11 for overtime, 99 for the shootout and 100 for the whole game. Both period helpers
 * use the same time arithmetic. The private one folds all overtimes into code 11, while the public
 * one numbers later overtimes 12, 13 and so on.
 */
namespace e_grep.Gamereport
{
    using System;
    using System.Collections.Generic;
    using System.Linq;

    public class GameReportSummaryCalculator
    {
        public GameSummaryPerPeriod CalculateGameSummary(CompleteGameReport gr, int period)
        {
            GameSummaryPerPeriod gsPeriod;

            switch (period)
            {
                case 1:
                    gsPeriod = new GameSummaryPerPeriod { Period = 1, ShotsOnGoalHome = gr.HomeTeam.shotsOnGoalPer1, ShotsOnGoalAway = gr.AwayTeam.shotsOnGoalPer1 };
                    break;
                case 2:
                    gsPeriod = new GameSummaryPerPeriod { Period = 2, ShotsOnGoalHome = gr.HomeTeam.shotsOnGoalPer2, ShotsOnGoalAway = gr.AwayTeam.shotsOnGoalPer2 };
                    break;
                case 3:
                    gsPeriod = new GameSummaryPerPeriod { Period = 3, ShotsOnGoalHome = gr.HomeTeam.shotsOnGoalPer3, ShotsOnGoalAway = gr.AwayTeam.shotsOnGoalPer3 };
                    break;
                case 4:
                    gsPeriod = new GameSummaryPerPeriod { Period = 4, ShotsOnGoalHome = gr.HomeTeam.shotsOnGoalPer4, ShotsOnGoalAway = gr.AwayTeam.shotsOnGoalPer4 };
                    break;
                case 11:
                    gsPeriod = new GameSummaryPerPeriod { Period = 11, ShotsOnGoalHome = gr.HomeTeam.shotsOnGoalPerOVT, ShotsOnGoalAway = gr.AwayTeam.shotsOnGoalPerOVT };
                    break;
                case 99:
                    gsPeriod = new GameSummaryPerPeriod { Period = 99, ShotsOnGoalHome = gr.HomeTeam.shotsOnGoalGWS, ShotsOnGoalAway = gr.AwayTeam.shotsOnGoalGWS };
                    break;
                case 100:
                    gsPeriod = new GameSummaryPerPeriod { Period = 100, ShotsOnGoalHome = gr.HomeTeam.shotsOnGoalTotal, ShotsOnGoalAway = gr.AwayTeam.shotsOnGoalTotal };
                    break;
                default:
                    // Any other code, such as 5 or 12, is rejected with an exception.
                    throw new Exception("Invalid period number: " + period);
            }

            // Code 100 keeps every goal without computing its period; otherwise each goal's game
            // time in seconds is mapped to a period code and compared.
            List<clsGoal> goals = gr.goals.Where(g => period == 100 || this.GetPeriodFromGametimeSingleOvertime(GameTime.FromSeconds(g.gametime), gr.gamedata) == period).ToList();
            gsPeriod.GoalsScoredHome = goals.Count(g => g.scoredByHomeTeam);
            // Positive gameStrength counts as powerplay and negative as shorthanded, so
            // zero-strength goals appear only in the totals.
            gsPeriod.PowerplayGoalsForHome = goals.Count(g => g.scoredByHomeTeam && g.gameStrength > 0);
            gsPeriod.ShortHandedGoalsForHome = goals.Count(g => g.scoredByHomeTeam && g.gameStrength < 0);
            gsPeriod.GoalsScoredAway = goals.Count(g => !g.scoredByHomeTeam);
            gsPeriod.PowerplayGoalsForAway = goals.Count(g => !g.scoredByHomeTeam && g.gameStrength > 0);
            gsPeriod.ShortHandedGoalsForAway = goals.Count(g => !g.scoredByHomeTeam && g.gameStrength < 0);

            List<clsPenalty> penalties = gr.penalties.Where(p => period == 100 || this.GetPeriodFromGametimeSingleOvertime(GameTime.FromSeconds(p.gametime), gr.gamedata) == period).ToList();
            // Seconds are truncated to whole minutes per penalty before summing, so two 150-second
            // penalties give 2 + 2 = 4, not 5.
            gsPeriod.PenaltyMinutesHome = penalties.Where(p => p.isHomeTeam).Sum(p => p.penaltyLengthSeconds / 60);
            gsPeriod.PenaltyMinutesAway = penalties.Where(p => !p.isHomeTeam).Sum(p => p.penaltyLengthSeconds / 60);

            return gsPeriod;
        }

        private int GetPeriodFromGametimeSingleOvertime(GameTime gametime, clsGamedata gamedata)
        {           
            int period = 1;
            int seconds = gametime.Seconds;

            for (int i = 1; i <= gamedata.periodNum; i++)
            {
                // Counts completed regulation periods: with 3 periods of 1200 s, 2500 s passes
                // 1200 and 2400, giving period 3.
                if (seconds >= gamedata.periodLengthSec * i) period++;
            }

            // With no overtime and no shootout, a time at or past the end of regulation (3600 s
            // gives 4) is clamped back to the last period.
            if (gamedata.overtimeNum == 0 && !gamedata.hasGWS && period > gamedata.periodNum) period = gamedata.periodNum;

            if (gamedata.overtimeNum > 0)
            {
                // Any time past regulation jumps to 11, then each full overtime length elapsed
                // adds one: 4000 s with 300 s overtimes leaves 400 ≥ 300, giving 12.
                if (seconds - gamedata.periodNum * gamedata.periodLengthSec >= 0) period = 11;

                for (int i = 12; i <= 98; i++)
                {
                    if (seconds - gamedata.periodNum * gamedata.periodLengthSec >= gamedata.overtimeLengthSec * (i - 11)) period++;
                }
                // Without a shootout, times beyond the configured overtimes stay in the last one,
                // so with one overtime 12 becomes 11.
                if (!gamedata.hasGWS && period > 10 + gamedata.overtimeNum) period = 10 + gamedata.overtimeNum;
            }

            // With a shootout enabled, reaching the end of regulation plus all overtimes gives 99,
            // e.g. 3900 s for 3×1200 + 1×300.
            if (gamedata.overtimeNum < 99 && gamedata.hasGWS && seconds >= gamedata.periodNum * gamedata.periodLengthSec + gamedata.overtimeNum * gamedata.overtimeLengthSec) period = 99;

            if (period >= 11 && period <= 98) period = 11;

            return period;
        }

        public int GetPeriodFromGametime(GameTime gametime, clsGamedata gamedata)
        {
            int period = 1;
            int seconds = gametime.Seconds;

            for (int i = 1; i <= gamedata.periodNum; i++)
            {
                if (seconds >= gamedata.periodLengthSec * i) period++;
            }

            if (gamedata.overtimeNum == 0 && !gamedata.hasGWS && period > gamedata.periodNum) period = gamedata.periodNum;

            if (gamedata.overtimeNum > 0)
            {
                if (seconds - gamedata.periodNum * gamedata.periodLengthSec >= 0) period = 11;

                for (int i = 12; i <= 98; i++)
                {
                    if (seconds - gamedata.periodNum * gamedata.periodLengthSec >= gamedata.overtimeLengthSec * (i - 11)) period++;
                }
                if (!gamedata.hasGWS && period > 10 + gamedata.overtimeNum) period = 10 + gamedata.overtimeNum;
            }

            if (gamedata.overtimeNum < 99 && gamedata.hasGWS && seconds >= gamedata.periodNum * gamedata.periodLengthSec + gamedata.overtimeNum * gamedata.overtimeLengthSec) period = 99;

            // Unlike the private variant, overtime codes above 11 are returned unchanged.
            return period;
        }
    }
}
