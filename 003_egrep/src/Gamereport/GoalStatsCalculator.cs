/*
 * Counts shots and goals against each goalkeeper from a game's actions. Each save or goal is
 * credited to the goalkeeper of the defending side who, by the change list, was on ice at the
 * shot's game time. Results are grouped by side and jersey number.
 */
using EvsaRen;
using System;
using System.Collections.Generic;
using System.Linq;

namespace e_grep.Gamereport
{
	public class GoalStatsCalculator
	{
		public List<ShotResult> Calculate(List<GameAction> actions, List<clsGKchange> gkChanges)
		{
			// Only these subtypes are counted, and the match is case-sensitive. Other shot
			// outcomes are dropped.
			List<string> allowedShotSubActions = new List<string> { "SAVE", "GOAL", "GOAL!" };

			List<ShotAction> shotActions = (from a in actions.OfType<ShotAction>()
							 where allowedShotSubActions.Contains(a.ActionSubType)
							 select a).ToList();

			// A shot whose team is not Home is a shot against the home keeper, so IsHome holds the
			// goalkeeper's side.
			return
				(from sa in shotActions
				 let data = new
				 {
					 IsHome = sa.Team != TeamSide.Home,
					 JerseyNr = this.GetTheGoalkeeperOnIceAtGameTime(gkChanges, sa.Team != TeamSide.Home, GameTime.FromMMSS(sa.GametimeMMSS)),
					 IsGoal = sa.ActionSubType == "GOAL" || sa.ActionSubType == "GOAL!"
				 }
				 group data by new { data.IsHome, data.JerseyNr } into g
				 select new ShotResult()
				 {
					 // Shots made before any change names a keeper for that side get a null jersey
					 // number and form their own group.
					 IsHome = g.Key.IsHome,
					 JerseyNr = g.Key.JerseyNr,
					 ShotsAgainst = g.Count(),
					 GoalsAgainst = g.Count(a => a.IsGoal)
				 }
				)
				.ToList();
		}


		/// <summary>
		/// Returns the latest change at or before the requested second that names a keeper for the
		/// side. Changes with a blank entry for this side are skipped. Example: changes at 0 s (#1)
		/// and 1200 s (#30), asked at 1500 s, return "30".
		/// </summary>
		public string GetTheGoalkeeperOnIceAtGameTime(List<clsGKchange> gkChanges, bool gkIsHome, GameTime requestedTime)
		{
			if (!gkIsHome)
			{
				return (from g in gkChanges
						where g.gametime.Seconds <= requestedTime.Seconds
						    && !string.IsNullOrEmpty(g.jerseyNrAway)
						    && g.jerseyNrAway.Trim() != ""
						orderby g.gametime.Seconds descending
						select g.jerseyNrAway).FirstOrDefault();
			}
			else
			{
				return (from g in gkChanges
						where g.gametime.Seconds <= requestedTime.Seconds
						    && !string.IsNullOrEmpty(g.jerseyNrHome)
						    && g.jerseyNrHome.Trim() != ""
						orderby g.gametime.Seconds descending
						select g.jerseyNrHome).FirstOrDefault();
			}
		}
	}
}
