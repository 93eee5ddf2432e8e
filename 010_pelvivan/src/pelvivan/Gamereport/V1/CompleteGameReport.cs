/*
 * Holds a whole game report as a serializable data contract and derives summary values from its
 * raw entries. The constructor creates every member, so a fresh report has no null lists or
 * objects. CalculateExtendedValuesFromBaseValues is the single step that derives values. It turns
 * goalkeeper saves and records into per-player shots and goals against through
 * SetShotsAndGoalAgainst. It tallies goals per team and period using GameReportSummaryCalculator,
 * fills faceoff counts from two text fields and flags the deciding goal. CalcMaximumGameTime reads
 * only gamedata and goals.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Runtime.Serialization;


namespace pelvivan.Gamereport.V1
{
  [Serializable]
  [DataContract]
  public class CompleteGameReport
  {
    [DataMember]
    public List<clsAction> actions;

    [DataMember]
    public clsGamedata gamedata;

    [DataMember]
    public List<clsGameOfficial> gameOfficials;

    [DataMember]
    public List<clsGameWinningShot> gameWinningShots;

    [DataMember]
    public List<clsGKchange> gkChanges;

    [DataMember]
    public List<clsGkRecord> gkRecords;

    [DataMember]
    public List<clsGkSave> gkSaves;

    [DataMember]
    public List<clsGoal> goals;

    [DataMember]
    public List<clsPenalty> penalties;

    [DataMember]
    public clsTeam HomeTeam;

    [DataMember]
    public clsTeam AwayTeam;

    [DataMember]
    public clsThreeStars ThreeStars;

    [DataMember]
    public List<clsPuckPosition> puckPositions;

    [DataMember]
    public List<SupplementaryReport> supplementaryReports;

    [DataMember]
    public TeamRoster playersHome;

    [DataMember]
    public TeamRoster playersAway;

    [DataMember] 
    public clsSignatureBlock signature;

    /// <summary>
    /// Every list and object is created here so callers can add entries at once; the two teams
    /// differ only in isHomeTeam.
    /// </summary>
    public CompleteGameReport()
    {
      actions = new List<clsAction>();
      gamedata = new clsGamedata();
      gameOfficials = new List<clsGameOfficial>();
      gameWinningShots = new List<clsGameWinningShot>();
      gkChanges = new List<clsGKchange>();
      gkRecords = new List<clsGkRecord>();
      gkSaves = new List<clsGkSave>();
      goals = new List<clsGoal>();
      penalties = new List<clsPenalty>();
      playersHome = new TeamRoster();
      playersAway = new TeamRoster();
      signature = new clsSignatureBlock();

      HomeTeam = new clsTeam();
      HomeTeam.isHomeTeam = true;

      AwayTeam = new clsTeam();
      AwayTeam.isHomeTeam = false;

      ThreeStars = new clsThreeStars();

      puckPositions = new List<clsPuckPosition>();

      supplementaryReports = new List<SupplementaryReport>();
    }

    /// <summary>
    /// Returns the end of regulation, periodNum times periodLengthSec (3 × 1200 = 3600 seconds),
    /// unless a goal lies past that point. In that case the first such goal in list order, not
    /// necessarily the earliest, sets the time.
    /// </summary>
    public GameTime CalcMaximumGameTime()
    {
      int regularEnd = gamedata.periodNum * gamedata.periodLengthSec;

      clsGoal match = goals.Where(g => g.gametime > regularEnd).FirstOrDefault();

      if (match != null)
        return GameTime.FromSeconds(match.gametime);
      else
        return GameTime.FromSeconds(regularEnd);
    }

    /// <summary>
    /// Clears shotsAgainst and goalsAgainst for every player on both rosters first. It then writes
    /// values only for players found by jersey on the roster that IsHome selects, so results with
    /// an unmatched jersey are ignored and those players stay at zero.
    /// </summary>
    public void SetShotsAndGoalAgainst(List<ShotResult> shotResults)
    {
      foreach (TeamRoster roster in new TeamRoster[] { playersHome, playersAway })
      {
        foreach (clsSinglePlayer sp in roster)
        {
          sp.shotsAgainst = 0;
          sp.goalsAgainst = 0;
        }
      }

      foreach (var sr in shotResults)
      {
        TeamRoster roster = sr.IsHome ? playersHome : playersAway;
        clsSinglePlayer sp = roster.GetPlayerByJersey(sr.JerseyNr);
        if (sp != null)
        {
          sp.shotsAgainst = sr.ShotsAgainst;
          sp.goalsAgainst = sr.GoalsAgainst;
        }
      }
    }

    // We have a problem when using builder pattern with web service consumption, because the web service
    // does not understand adapter methods: https://social.msdn.microsoft.com/Forums/en-US/b6f9e865-57df-4fd0-8c3e-a8b4c2700f68/parameterlessconstructor-is-not-supported-in-run-time?forum=asmxandxml
    // Second choice is to have some adapter code in an Extension Class, this class is not easy to identify
    // Third choice, is like here, use a "general method call" to trigger the 
    public void CalculateExtendedValuesFromBaseValues()
    {
      List<ShotResult> shotResults = new List<ShotResult>();

      // Requires a saves row whose period reads TOTAL in any letter case; without one, First
      // throws InvalidOperationException.
      clsGkSave gkTotal = gkSaves.Where(w=>w.period.ToUpper() == "TOTAL").First();

      // The first record per team counts as the primary keeper and the next as the secondary; any
      // further records are ignored. Shots against are saves plus goals against, so 25 saves and 2
      // goals give 27.
      List<clsGkRecord> gkHomeList = gkRecords.Where(w => w.isHome).ToList();

      if (gkHomeList.Count > 0)
      {
        clsGkRecord gkHomePrim = gkHomeList.First();
        shotResults.Add(new ShotResult(true, gkHomePrim.goalKeeper.ToString(), gkHomePrim.goalsAgainst, gkTotal.primaryGkHomeSaves + gkHomePrim.goalsAgainst));
        gkHomeList.Remove(gkHomePrim);
        if (gkHomeList.Count > 0)
        {
          clsGkRecord gkHomeSec = gkHomeList.First();
          shotResults.Add(new ShotResult(true, gkHomeSec.goalKeeper.ToString(), gkHomeSec.goalsAgainst, gkTotal.secondaryGkHomeSaves + gkHomeSec.goalsAgainst));
        }

      }

      List<clsGkRecord> gkAwayList = gkRecords.Where(w => !w.isHome).ToList();

      if (gkAwayList.Count > 0)
      {
        clsGkRecord gkAwayPrim = gkAwayList.First();
        shotResults.Add(new ShotResult(false, gkAwayPrim.goalKeeper.ToString(), gkAwayPrim.goalsAgainst, gkTotal.primaryGkAwaySaves + gkAwayPrim.goalsAgainst));
        gkAwayList.Remove(gkAwayPrim);
        if (gkAwayList.Count > 0)
        {
          clsGkRecord gkAwaySec = gkAwayList.First();
          shotResults.Add(new ShotResult(false, gkAwaySec.goalKeeper.ToString(), gkAwaySec.goalsAgainst, gkTotal.secondaryGkAwaySaves + gkAwaySec.goalsAgainst));
        }
      }

      SetShotsAndGoalAgainst(shotResults);

      // Goal counters are incremented onto the teams' current values and are not reset here. Goals
      // in periods 1 to 4 go to their own counter and overtime codes 11 to 98 go to goalsPerOVT,
      // while shootout code 99 adds only to goalsTotal.
      foreach (clsGoal g in goals)
      {
        GameTime gt = GameTime.FromSeconds(g.gametime);
        GameReportSummaryCalculator calculator = new GameReportSummaryCalculator();
        int period = calculator.GetPeriodFromGametime(gt, this.gamedata);
        if (g.scoredByHomeTeam)
        {
          HomeTeam.goalsTotal++;
        }
        else
        {
          AwayTeam.goalsTotal++;
        }

        if (period == 1)
        {
          if (g.scoredByHomeTeam)
          {
            HomeTeam.goalsPer1++;
          }
          else
          {
            AwayTeam.goalsPer1++;
          }
        }

        if (period == 2)
        {
          if (g.scoredByHomeTeam)
          {
            HomeTeam.goalsPer2++;
          }
          else
          {
            AwayTeam.goalsPer2++;
          }
        }

        if (period == 3)
        {
          if (g.scoredByHomeTeam)
          {
            HomeTeam.goalsPer3++;
          }
          else
          {
            AwayTeam.goalsPer3++;
          }
        }

        if (period == 4)
        {
          if (g.scoredByHomeTeam)
          {
            HomeTeam.goalsPer4++;
          }
          else
          {
            AwayTeam.goalsPer4++;
          }
        }

        if(period>10 && period < 99)
        {
          if (g.scoredByHomeTeam)
          {
            HomeTeam.goalsPerOVT++;
          }
          else
          {
            AwayTeam.goalsPerOVT++;
          }
        }

      }

      // extra1 holds faceoffs won and extra2 the further faceoffs taken; text that does not parse
      // counts as 0. With "7" and "5", a player has won 7 of 12 faceoffs.
      foreach (clsSinglePlayer sp in playersHome.Concat(playersAway))
      {
        int parsedSuccess;
        int parsedAdditional;
        int faceoffSuccess = (Int32.TryParse(sp.extra1, out parsedSuccess) ? parsedSuccess : 0);
        int faceoffAdditional = (Int32.TryParse(sp.extra2, out parsedAdditional) ? parsedAdditional : 0);

        sp.faceoffSuccess = faceoffSuccess;
        sp.faceoffOpp = sp.faceoffSuccess + faceoffAdditional;
      }

      //Find GWS (OBS! Sudden Score not implemented in LCON)
      if (HomeTeam.goalsTotal - AwayTeam.goalsTotal > 0)
      {
        // The winning goal is the leader's goal that passes the loser's final total. With home
        // winning 4 to 2, index 2 in time order is the third home goal. The flag goes on the first
        // home goal with that same gametime.
        clsGoal[] homeGoals = goals.Where(w => w.scoredByHomeTeam).OrderBy(o => o.gametime).ToArray();
        clsGoal arrayGoal = homeGoals[AwayTeam.goalsTotal];
        goals.Where(w => w.scoredByHomeTeam && w.gametime == arrayGoal.gametime).First().isGWG = true;
      }
      else if (HomeTeam.goalsTotal - AwayTeam.goalsTotal < 0)
      {
        // Same rule for an away win, indexed by the home team's total.
        clsGoal[] awayGoals = goals.Where(w => !w.scoredByHomeTeam).OrderBy(o => o.gametime).ToArray();
        clsGoal arrayGoal = awayGoals[HomeTeam.goalsTotal];
        goals.Where(w => !w.scoredByHomeTeam && w.gametime == arrayGoal.gametime).First().isGWG = true;
      }
      else  // OBS! Too simplified, could be more than one shot count that turns GTG... 
      {
        //If teams have same unmber of goals, lan´t turn GTG. Find last goal.
        clsGoal lastGoal = goals.OrderByDescending(o => o.gametime).FirstOrDefault();
        // In a tie, the latest goal by gametime is marked isGTG instead; with no goals, nothing is
        // flagged.
        if(lastGoal != null)
          lastGoal.isGTG = true;
      }

    }


  }
}
