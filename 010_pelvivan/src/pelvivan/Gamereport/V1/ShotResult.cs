/*
 * Bundles three helpers for game reports. ShotResult carries one goalkeeper's shots and goals
 * against and is what CompleteGameReport passes to its roster update. GameReportFactory loads an
 * XML string into a document and hands it to GameReportXmlConverter to build a CompleteGameReport.
 * GameReportSummaryCalculator maps a gametime in seconds onto period codes: 1 upward for regular
 * periods, 11 upward for overtime and 99 for GWS, with 100 meaning the whole game in summaries. It
 * then adds up shots, goals and penalty minutes for one code.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Xml;

namespace pelvivan.Gamereport.V1
{
    public class ShotResult
    {
        public bool IsHome { get; set; }
        public string JerseyNr { get; set; }
        public int ShotsAgainst { get; set; }
        public int GoalsAgainst { get; set; }

        public ShotResult() { }
        /// <summary>
        /// Parameters take goals before shots, the reverse of the property order, so callers must
        /// pass goals against in the third position.
        /// </summary>
        public ShotResult(bool ishome, string jerseynr, int goalsagainst, int shotsagainst)
        { 
            IsHome = ishome;
            JerseyNr = jerseynr;
            GoalsAgainst = goalsagainst;
            ShotsAgainst = shotsagainst;
        }
    }


    public static class GameReportFactory
    {
        public static CompleteGameReport CreateGameReport(string xmlString)
        {
            GameReportXmlConverter converter = new GameReportXmlConverter(null, "<default creator>");
            XmlDocument doc = HDCryptTools.XmlLoader.LoadXmlDoc(xmlString, true, true);
            return converter.ReadGameReport(doc);
        }

    }

    public class GameReportSummaryCalculator
    {
        /// <summary>
        /// Shots on goal are copied from the team fields for the chosen code, and any code other
        /// than 1 to 4, 11, 99 or 100 throws before counting. Goals and penalties are then filtered
        /// with the single-overtime mapping, so every overtime period falls under code 11; code 100
        /// keeps them all.
        /// </summary>
        public GameSummaryPerPeriod CalculateGameSummary(CompleteGameReport gr, int period)
        {
            GameSummaryPerPeriod gsp;
            switch (period)
            {
                case 1:
                    gsp = new GameSummaryPerPeriod() { Period = 1, ShotsOnGoalHome = gr.HomeTeam.shotsOnGoalPer1, ShotsOnGoalAway = gr.AwayTeam.shotsOnGoalPer1 };
                    break;
                case 2:
                    gsp = new GameSummaryPerPeriod() { Period = 2, ShotsOnGoalHome = gr.HomeTeam.shotsOnGoalPer2, ShotsOnGoalAway = gr.AwayTeam.shotsOnGoalPer2 };
                    break;
                case 3:
                    gsp = new GameSummaryPerPeriod() { Period = 3, ShotsOnGoalHome = gr.HomeTeam.shotsOnGoalPer3, ShotsOnGoalAway = gr.AwayTeam.shotsOnGoalPer3 };
                    break;
                case 4:
                    gsp = new GameSummaryPerPeriod() { Period = 4, ShotsOnGoalHome = gr.HomeTeam.shotsOnGoalPer4, ShotsOnGoalAway = gr.AwayTeam.shotsOnGoalPer4 };
                    break;
                case 11:
                    gsp = new GameSummaryPerPeriod() { Period = 11, ShotsOnGoalHome = gr.HomeTeam.shotsOnGoalPerOVT, ShotsOnGoalAway = gr.AwayTeam.shotsOnGoalPerOVT };
                    break;
                case 99:
                    gsp = new GameSummaryPerPeriod() { Period = 99, ShotsOnGoalHome = gr.HomeTeam.shotsOnGoalGWS, ShotsOnGoalAway = gr.AwayTeam.shotsOnGoalGWS };
                    break;
                case 100:
                    gsp = new GameSummaryPerPeriod() { Period = 100, ShotsOnGoalHome = gr.HomeTeam.shotsOnGoalTotal, ShotsOnGoalAway = gr.AwayTeam.shotsOnGoalTotal };
                    break;
                default:
                    throw new Exception("Invalid period number: " + period);
            }


            List<clsGoal> goals = gr.goals.Where(g => period == 100 || GetPeriodFromGametimeSingleOvertime(GameTime.FromSeconds(g.gametime), gr.gamedata) == period).ToList();
            gsp.GoalsScoredHome = goals.Count(g => g.scoredByHomeTeam);
            // A gameStrength above zero counts as powerplay and one below zero as short-handed;
            // zero counts only toward the plain goal total.
            gsp.PowerplayGoalsForHome = goals.Count(g => g.scoredByHomeTeam && g.gameStrength > 0);
            gsp.ShortHandedGoalsForHome = goals.Count(g => g.scoredByHomeTeam && g.gameStrength < 0);
            gsp.GoalsScoredAway = goals.Count(g => !g.scoredByHomeTeam);
            gsp.PowerplayGoalsForAway = goals.Count(g => !g.scoredByHomeTeam && g.gameStrength > 0);
            gsp.ShortHandedGoalsForAway = goals.Count(g => !g.scoredByHomeTeam && g.gameStrength < 0);

            List<clsPenalty> penalties = gr.penalties.Where(p => period == 100 || GetPeriodFromGametimeSingleOvertime(GameTime.FromSeconds(p.gametime), gr.gamedata) == period).ToList();
            // Each penalty's seconds are divided by 60 in integer math before summing, so a
            // 150-second penalty adds 2 minutes.
            gsp.PenaltyMinutesHome = penalties.Where(p => p.isHomeTeam).Sum(p => p.penaltyLengthSeconds / 60);
            gsp.PenaltyMinutesAway = penalties.Where(p => !p.isHomeTeam).Sum(p => p.penaltyLengthSeconds / 60);

            return gsp;
        }

        /// <summary>
        /// Applies the same mapping as GetPeriodFromGametime, plus a last step that folds every
        /// overtime code from 11 to 98 into 11 to match the single overtime case in
        /// CalculateGameSummary. With two 300-second overtimes after 3 × 1200, second 4000 gives 12
        /// in the other method and 11 here.
        /// </summary>
        private int GetPeriodFromGametimeSingleOvertime(GameTime gametime, clsGamedata gamedata)
        {
            int period = 1; //Default period = 1
            int seconds = gametime.Seconds;

            //Regular periods - note that period counts from one (see Period)
            for (int i = 1; i <= gamedata.periodNum; ++i)
                if (seconds >= gamedata.periodLengthSec * i)
                    period++;

            //If 3periods have ended == SO
            if ((gamedata.overtimeNum == 0) && (!gamedata.hasGWS) && (period > gamedata.periodNum))
                period = gamedata.periodNum;

            //Overtime period
            if (gamedata.overtimeNum > 0)
            {
                //Add OVT
                if (seconds - gamedata.periodNum * gamedata.periodLengthSec >= 0)
                    period = 11;

                //Add number of OVT (since when overtime prolongs many we canŖt set single specific no of OVT)
                for (int i = 12; i <= 98; ++i)
                    if (seconds - gamedata.periodNum * gamedata.periodLengthSec >= gamedata.overtimeLengthSec * (i - 11))
                        period++;

                //If overtime has ended == direct to SO
                if (!gamedata.hasGWS && period > 10 + gamedata.overtimeNum)
                    period = 10 + gamedata.overtimeNum;
            }

            //GWS period();
            if (gamedata.overtimeNum < 99)
                if ((gamedata.hasGWS) && (seconds >= gamedata.periodNum * gamedata.periodLengthSec + gamedata.overtimeNum * gamedata.overtimeLengthSec))
                    period = 99;

            //Fix for periods after overtime which should be counted as overtime.
            if (period >= 11 && period <= 98)
                period = 11;

            return period;
        }

        /// <summary>
        /// Counts each regular period end passed, so with 3 periods of 1200 seconds, second 2500
        /// gives 3. Without overtime or GWS, time at or past regulation stays in the last period,
        /// so 3600 gives 3, not 4. With overtime, time past regulation becomes 11 plus one per full
        /// overtime length elapsed, capped at 10 plus overtimeNum when there is no GWS. With GWS,
        /// time at or past regulation plus all overtimes gives 99, so with one 300-second overtime,
        /// 3900 gives 99.
        /// </summary>
        public int GetPeriodFromGametime(GameTime gametime, clsGamedata gamedata)
        {
            int period = 1; //Default period = 1
            int seconds = gametime.Seconds;

            //Regular periods - note that period counts from one (see Period)
            for (int i = 1; i <= gamedata.periodNum; ++i)
                if (seconds >= gamedata.periodLengthSec * i)
                    period++;

            //If 3periods have ended == SO
            if ((gamedata.overtimeNum == 0) && (!gamedata.hasGWS) && (period > gamedata.periodNum))
                period = gamedata.periodNum;

            //Overtime period
            if (gamedata.overtimeNum > 0)
            {
                //Add OVT
                if (seconds - gamedata.periodNum * gamedata.periodLengthSec >= 0)
                    period = 11;

                //Add number of OVT (since when overtime prolongs many we canŖt set single specific no of OVT)
                for (int i = 12; i <= 98; ++i)
                    if (seconds - gamedata.periodNum * gamedata.periodLengthSec >= gamedata.overtimeLengthSec * (i - 11))
                        period++;

                //If overtime has ended == direct to SO
                if (!gamedata.hasGWS && period > 10 + gamedata.overtimeNum)
                    period = 10 + gamedata.overtimeNum;
            }

            //GWS period();
            if ((gamedata.overtimeNum < 99) && (gamedata.hasGWS) && (seconds >= gamedata.periodNum * gamedata.periodLengthSec + gamedata.overtimeNum * gamedata.overtimeLengthSec))
                period = 99;

            return period;
        }
    }

}
