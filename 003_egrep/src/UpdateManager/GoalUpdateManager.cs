/*
 * Applies edits to the session's game report. Goals, penalties, and the home and away rosters each
 * have a manager whose add, update and delete methods change the report's list or item. Each
 * method then raises that manager's change event with the item and an update type, and finally
 * runs Session.CheckManager.CheckDefaultErrors, in that order. Goal numbers stay consecutive per
 * team across adds, team switches and deletes. Adding a goal or penalty later than the live game
 * time moves the live clock forward to it. PenaltyData and RosterData carry the input values.
 */
using System;
using System.Collections.Generic;
using System.Diagnostics;

using System.Linq;

namespace e_grep.UpdateManager
{
    /// <summary>
    /// Goal numbers are kept per team, so the home and away sequences each start at 1.
    /// </summary>
    public class GoalUpdateManager
    {
        public Session Session { get; private set; }

        public event EventHandler<GoalUpdateEventArgs> GoalChanged;

        public GoalUpdateManager(Session session)
        {
            Session = session;
        }

        /// <summary>
        /// The input's gametimeSec becomes the goal's gametime, while goalnr is not taken from the
        /// input but assigned below.
        /// </summary>
        public void Add(GoalData goal)
        {
            Gamereport.clsGoal newGoal = new Gamereport.clsGoal()
            {
                gametime = goal.gametimeSec,
                scoredByHomeTeam = goal.scoredByHomeTeam,
                scoredBy = goal.scoredBy,
                assistBy = goal.assistBy,
                assist2By = goal.assist2By,
                isEmptyNet = goal.isEmptyNet,
                isPShot = goal.isPShot,
                gameStrength = goal.gameStrength,
                pp1 = goal.pp1,
                pp2 = goal.pp2,
                pp3 = goal.pp3,
                pp4 = goal.pp4,
                pp5 = goal.pp5,
                pp6 = goal.pp6,
                np1 = goal.np1,
                np2 = goal.np2,
                np3 = goal.np3,
                np4 = goal.np4,
                np5 = goal.np5,
                np6 = goal.np6
            };

            // The next number is the team's highest plus one, and the nullable cast makes a team
            // with no goals yield 0, so its first goal is 1. Example: home goals 1, 2, 3 give 4.
            // Renumbering on delete and team switch keeps the sequence without gaps.
            int goalNr = Session.Data.Gamereport.goals.Where(g => g.scoredByHomeTeam == goal.scoredByHomeTeam).Select(g => (int?)g.goalnr).Max() ?? 0;
            goalNr++;
            newGoal.goalnr = goalNr;
            Session.Data.Gamereport.goals.Add(newGoal);

            // Only a goal later than the live game time moves the clock, to that goal's time as
            // MM:SS; an earlier goal leaves the clock alone.
            if (newGoal.gametime > Session.Current.LiveSituation.Gametime.Seconds)
            {
                Session.Current.LiveSituation.SetCurrentGameTimeAsMMSS(Gamereport.GameTime.FromSeconds(newGoal.gametime).MMSS, false);
            }
            // Listeners are told before the default checks run, and they already see the new goal
            // in the list.
            OnGoalChanged(new GoalUpdateEventArgs(newGoal, GoalUpdateType.Added));
            Session.CheckManager.CheckDefaultErrors();
        }


        /// <summary>
        /// A goal that switches sides leaves the old team's sequence as a deleted goal does and
        /// takes the next number of the new team, as an added goal does.
        /// </summary>
        public void Update(Gamereport.clsGoal goalToUpdate, GoalData updateWith)
        {
            // The goal must be in the goals list, and the Debug.Assert checks this only in debug
            // builds.
            Debug.Assert(Session.Data.Gamereport.goals.IndexOf(goalToUpdate) != -1, "Goal to update not in goals list");
            if (goalToUpdate.scoredByHomeTeam != updateWith.scoredByHomeTeam)
            {
                // This block must run before scoredByHomeTeam is overwritten below. The new number
                // is the new team's highest plus one while the goal still counts for its old team,
                // so its own old number cannot enter that maximum. Example: home 1, 2, 3 and away
                // 1, 2; moving home goal 2 turns home 3 into 2 and makes the goal away 3.
                foreach (Gamereport.clsGoal other in Session.Data.Gamereport.goals.Where(g => g.scoredByHomeTeam == goalToUpdate.scoredByHomeTeam && g.goalnr > goalToUpdate.goalnr))
                    other.goalnr--;
                goalToUpdate.goalnr = (Session.Data.Gamereport.goals.Where(g => g.scoredByHomeTeam == updateWith.scoredByHomeTeam).Select(g => (int?)g.goalnr).Max() ?? 0) + 1;
            }
            // Every field is replaced, including the time; unlike Add, a later time here does not
            // move the live clock.
            goalToUpdate.gametime = updateWith.gametimeSec;
            goalToUpdate.scoredByHomeTeam = updateWith.scoredByHomeTeam;
            goalToUpdate.scoredBy = updateWith.scoredBy;
            goalToUpdate.assistBy = updateWith.assistBy;
            goalToUpdate.assist2By = updateWith.assist2By;
            goalToUpdate.isEmptyNet = updateWith.isEmptyNet;
            goalToUpdate.isPShot = updateWith.isPShot;
            goalToUpdate.gameStrength = updateWith.gameStrength;
            goalToUpdate.pp1 = updateWith.pp1;
            goalToUpdate.pp2 = updateWith.pp2;
            goalToUpdate.pp3 = updateWith.pp3;
            goalToUpdate.pp4 = updateWith.pp4;
            goalToUpdate.pp5 = updateWith.pp5;
            goalToUpdate.pp6 = updateWith.pp6;
            goalToUpdate.np1 = updateWith.np1;
            goalToUpdate.np2 = updateWith.np2;
            goalToUpdate.np3 = updateWith.np3;
            goalToUpdate.np4 = updateWith.np4;
            goalToUpdate.np5 = updateWith.np5;
            goalToUpdate.np6 = updateWith.np6;
            OnGoalChanged(new GoalUpdateEventArgs(goalToUpdate, GoalUpdateType.Changed));
            Session.CheckManager.CheckDefaultErrors();
        }
        public void DeleteGoal(Gamereport.clsGoal goalToDelete)
        {
            Debug.Assert(Session.Data.Gamereport.goals.IndexOf(goalToDelete) != -1, "Goal to delete not in goals list");
            // The goal is removed first, but its scoredByHomeTeam and goalnr are still read
            // afterwards to close the gap. Example: deleting home goal 2 of 1 to 4 turns 3 and 4
            // into 2 and 3 and leaves away numbers unchanged.
            Session.Data.Gamereport.goals.Remove(goalToDelete);
            List<Gamereport.clsGoal> goalsAfter = Session.Data.Gamereport.goals.Where(g => g.scoredByHomeTeam == goalToDelete.scoredByHomeTeam && g.goalnr > goalToDelete.goalnr).ToList();
            foreach (Gamereport.clsGoal g in goalsAfter)
            {
                g.goalnr--;
            }
            // The event carries the removed goal object, which is no longer in the list.
            OnGoalChanged(new GoalUpdateEventArgs(goalToDelete, GoalUpdateType.Deleted));
            Session.CheckManager.CheckDefaultErrors();
        }

        /// <summary>
        /// Raises GoalChanged synchronously on the caller's thread; with no subscribers nothing
        /// happens.
        /// </summary>
        protected void OnGoalChanged(GoalUpdateEventArgs eventArgs)
        {
            GoalChanged?.Invoke(this, eventArgs);
        }
    }
    /// <summary>
    /// Immutable payload for GoalChanged: the goal affected and whether it was added, changed or
    /// deleted.
    /// </summary>
    public class GoalUpdateEventArgs : EventArgs
    {
        public Gamereport.clsGoal Goal { get; }
        public GoalUpdateType EventType { get; }
        public GoalUpdateEventArgs(Gamereport.clsGoal goal, GoalUpdateType eventType)
        {
            Goal = goal;
            EventType = eventType;
        }
    }
    /// <summary>
    /// The constructor starts offender, servedBy and the time fields at -1, offence empty, and
    /// influencesGS and isHomeTeam true. Fields it leaves out keep their type defaults.
    /// </summary>
    public class PenaltyData
    {
        public int id { get; set; }
        public int offender { get; set; }
        public int servedBy { get; set; }
        public bool isHomeTeam { get; set; }
        public int gametimeSec { get; set; }
        public int starttime { get; set; }
        public int endtime { get; set; }
        public string offence { get; set; }
        public string offenceReason { get; set; }
        public int penaltyLengthSeconds { get; set; }
        public int calcStartTime { get; set; }
        public int calcEndTime { get; set; }
        public int playByPlayActionID { get; set; }
        public bool isCoincidentalUp { get; set; }
        public bool isCoincidentalDown { get; set; }
        public bool influencesGS { get; set; }
        public bool hasBeenAdded { get; set; }
        public bool isSearchSource { get; set; }
        public bool alreadyCountedUp { get; set; }
        public bool alreadyCountedDown { get; set; }
        public int stufe { get; set; }
        public string kombiTyp { get; set; }
        public DateTime timestamp { get; set; }
        public int partNr { get; set; }

        /// <summary>
        /// Whole minutes are derived from penaltyLengthSeconds by integer division, so 90 s reads
        /// as 1; setting 2 stores 120 s.
        /// </summary>
        public int pim
        {
            get { return penaltyLengthSeconds / 60; }
            set { penaltyLengthSeconds = value * 60; }
        }

        public PenaltyData()
        {
            id = 0;
            offender = -1;
            servedBy = -1;
            isHomeTeam = true;
            gametimeSec = -1;
            starttime = -1;
            endtime = -1;
            offence = "";
            penaltyLengthSeconds = 0;
            calcStartTime = -1;
            calcEndTime = -1;
            playByPlayActionID = 0;
            influencesGS = true;
            stufe = 0;
        }
    }
    /// <summary>
    /// Penalty counterpart of the goal manager, with no numbering kept between penalties.
    /// </summary>
    public class PenaltyUpdateManager
    {
        public Session Session { get; private set; }

        public event EventHandler<PenaltyUpdateEventArgs> PenaltyChanged;

        public PenaltyUpdateManager(Session session)
        {
            Session = session;
        }

        public void AddPenalty(PenaltyData penalty)
        {
            // offence and offenceReason are packed into one penaltyType string as offence;reason,
            // or just the offence when the reason is null or empty.
            Gamereport.clsPenalty newPenalty = new Gamereport.clsPenalty()
            {
                offender = penalty.offender,
                servedBy = penalty.servedBy,
                isHomeTeam = penalty.isHomeTeam,
                gametime = penalty.gametimeSec,
                starttime = penalty.starttime,
                endtime = penalty.endtime,
                penaltyType = string.IsNullOrEmpty(penalty.offenceReason) ? penalty.offence : $"{penalty.offence};{ penalty.offenceReason}",
                penaltyLengthSeconds = penalty.penaltyLengthSeconds,
                calcStartTime = penalty.calcStartTime,
                calcEndTime = penalty.calcEndTime,
                playByPlayActionID = penalty.playByPlayActionID,
                isCoincidentalUp = penalty.isCoincidentalUp,
                isCoincidentalDown = penalty.isCoincidentalDown,
                influencesGS = penalty.influencesGS,
                hasBeenAdded = penalty.hasBeenAdded,
                isSearchSource = penalty.isSearchSource,
                alreadyCountedUp = penalty.alreadyCountedUp,
                alreadyCountedDown = penalty.alreadyCountedDown,
                stufe = penalty.stufe,
                kombiTyp = penalty.kombiTyp,
                timestamp = penalty.timestamp,
                partNr = penalty.partNr,
                pim = penalty.pim
            };

            // The new penalty is only appended. As with goals, a penalty later than the live game
            // time moves the clock forward to it.
            Session.Data.Gamereport.penalties.Add(newPenalty);
            if (newPenalty.gametime > Session.Current.LiveSituation.Gametime.Seconds)
            {
                Session.Current.LiveSituation.SetCurrentGameTimeAsMMSS(Gamereport.GameTime.FromSeconds(newPenalty.gametime).MMSS, false);
            }
            OnPenaltyChanged(new PenaltyUpdateEventArgs(newPenalty, PenaltyUpdateType.Added));
            Session.CheckManager.CheckDefaultErrors();
        }


        public void Update(Gamereport.clsPenalty penaltyToUpdate, PenaltyData updateWith)
        {
            // OUTPUT_DESIGN is compared upper-cased, so any casing of IJS selects the mapping
            // below.
            string design = Session.Current.Settings.OUTPUT_DESIGN.ToUpper();
            Debug.Assert(Session.Data.Gamereport.penalties.IndexOf(penaltyToUpdate) != -1, "Penalty to update not in penalties list");
            if (design == "IJS")
            {
                // Only these three lengths are remapped. The list and the dictionary hold the same
                // keys, so the lookup below always finds one.
                List<int> zero_length = new List<int>()
                {
                    600, 1200, 1500
                };
                if (zero_length.Contains(updateWith.penaltyLengthSeconds))
                {
                    
                    // Example: offence X with 1200 s becomes offence GAMI and offenceReason X,
                    // stored as penaltyType GAMI;X. The caller's PenaltyData object is changed in
                    // place.
                    Dictionary<int, string> pens = new Dictionary<int, string>();
                    pens.Add(600, "MISC");
                    pens.Add(1200, "GAMI");
                    pens.Add(1500, "MATCH");
                    // The order matters here: offence must be copied into offenceReason before it
                    // is overwritten. An offence that already is one of these codes, as on a second
                    // update, leaves the kept reason alone.
                    if (!pens.ContainsValue(updateWith.offence))
                        updateWith.offenceReason = updateWith.offence;
                    updateWith.offence = pens[updateWith.penaltyLengthSeconds];
                }
            }
            
            // All fields are overwritten, and unlike AddPenalty a later time here does not move
            // the live clock.
            penaltyToUpdate.offender = updateWith.offender;
            penaltyToUpdate.servedBy = updateWith.servedBy;
            penaltyToUpdate.isHomeTeam = updateWith.isHomeTeam;
            penaltyToUpdate.gametime = updateWith.gametimeSec;
            penaltyToUpdate.starttime = updateWith.starttime;
            penaltyToUpdate.endtime = updateWith.endtime;
            // penaltyType is rebuilt from offence and reason the same way as in AddPenalty, after
            // any IJS remapping above.
            penaltyToUpdate.penaltyType = String.IsNullOrEmpty(updateWith.offenceReason) ? updateWith.offence : $"{updateWith.offence};{updateWith.offenceReason}";
            penaltyToUpdate.penaltyLengthSeconds = updateWith.penaltyLengthSeconds;
            penaltyToUpdate.calcStartTime = updateWith.calcStartTime;
            penaltyToUpdate.calcEndTime = updateWith.calcEndTime;
            penaltyToUpdate.playByPlayActionID = updateWith.playByPlayActionID;
            penaltyToUpdate.isCoincidentalUp = updateWith.isCoincidentalUp;
            penaltyToUpdate.isCoincidentalDown = updateWith.isCoincidentalDown;
            penaltyToUpdate.influencesGS = updateWith.influencesGS;
            penaltyToUpdate.hasBeenAdded = updateWith.hasBeenAdded;
            penaltyToUpdate.isSearchSource = updateWith.isSearchSource;
            penaltyToUpdate.alreadyCountedUp = updateWith.alreadyCountedUp;
            penaltyToUpdate.alreadyCountedDown = updateWith.alreadyCountedDown;
            penaltyToUpdate.stufe = updateWith.stufe;
            penaltyToUpdate.kombiTyp = updateWith.kombiTyp;
            penaltyToUpdate.timestamp = updateWith.timestamp;
            penaltyToUpdate.partNr = updateWith.partNr;
            penaltyToUpdate.pim = updateWith.pim;
        
            OnPenaltyChanged(new PenaltyUpdateEventArgs(penaltyToUpdate, PenaltyUpdateType.Changed));
            Session.CheckManager.CheckDefaultErrors();
        }
        public void DeletePenalty(Gamereport.clsPenalty penaltyToDelete)
        {
            Debug.Assert(Session.Data.Gamereport.penalties.IndexOf(penaltyToDelete) != -1, "Penalty to delete not in penalties list");
            // Unlike goals, no other penalty is renumbered after a removal.
            Session.Data.Gamereport.penalties.Remove(penaltyToDelete);
            OnPenaltyChanged(new PenaltyUpdateEventArgs(penaltyToDelete, PenaltyUpdateType.Deleted));
            Session.CheckManager.CheckDefaultErrors();
        }

        protected void OnPenaltyChanged(PenaltyUpdateEventArgs eventArgs)
        {
            PenaltyChanged?.Invoke(this, eventArgs);
        }
    }
    /// <summary>
    /// Immutable payload for PenaltyChanged: the penalty object and whether it was added, changed
    /// or deleted.
    /// </summary>
    public class PenaltyUpdateEventArgs : EventArgs
    {
        public Gamereport.clsPenalty Penalty { get; }
        public PenaltyUpdateType EventType { get; }
        public PenaltyUpdateEventArgs(Gamereport.clsPenalty penalty, PenaltyUpdateType eventType)
        {
            Penalty = penalty;
            EventType = eventType;
        }
    }
    /// <summary>
    /// Maintains the away roster, and every player it adds or updates is marked isHomeTeam false
    /// whatever the input says.
    /// </summary>
    public class RosterAwayUpdateManager
    {
        public event EventHandler<RosterUpdateEventArgs> RosterAwayChanged;
        public Session Session { get; private set; }

        public RosterAwayUpdateManager(Session session)
        {
            Session = session;
        }

        public void Add(RosterData player)
        {
            Gamereport.clsSinglePlayer newPlayer = new Gamereport.clsSinglePlayer()
            {
                playerid = player.playerid,
                lastName = player.lastName,
                firstName = player.firstName,
                middleName = player.middleName,
                playerJerseyNr = player.playerJerseyNr,
                playerAlternativeJerseyNr = player.playerAlternativeJerseyNr,
                positionAsString = player.positionAsString,
                LineupLine = player.LineupLine,
                gameLicenseID = player.gameLicenseID,
                captain = player.captain,
                shotsOnGoal = player.shotsOnGoal,
                faceoffOpp = player.faceoffOpp,
                faceoffSuccess = player.faceoffSuccess,
                dateOfBirth = player.dateOfBirth,
                isHomeTeam = false,
                isStartingPlayer = player.isStartingPlayer
            };
            // A player counts as present when an away player has the same playerid (two nulls
            // match) and the same jersey number ignoring case. A match skips the insert, yet the
            // Added event and checks still run with the new object. The casts require playersAway
            // to be a List at run time, else InvalidCastException is thrown.
            if (!Session.Data.Gamereport.playersAway.Any(w => (w.playerid == newPlayer.playerid && w.playerJerseyNr.ToUpper() == newPlayer.playerJerseyNr.ToUpper())))
            {
                ((List<Gamereport.clsSinglePlayer>)Session.Data.Gamereport.playersAway).Add(newPlayer);
            }
            OnRosterChanged(new RosterUpdateEventArgs(newPlayer, RosterUpdateType.Added));
            Session.CheckManager.CheckDefaultErrors();
        }


        /// <summary>
        /// Update changes only the licence, position, jerseys, captain, line, counts and starting
        /// flag; names, playerid and date of birth keep their values.
        /// </summary>
        public void Update(Gamereport.clsSinglePlayer playerToUpdate, RosterData updateWith)
        {
            playerToUpdate.gameLicenseID = updateWith.gameLicenseID;
            playerToUpdate.positionAsString = updateWith.positionAsString;
            // This must run before the jersey number is replaced on the next line, since it reads
            // the old one. With IS_DEB on, no alternative number yet and a changed jersey, the old
            // jersey becomes the alternative: jersey 17 changed to 71 leaves alternative 17.
            // Otherwise the alternative comes from the input.
            playerToUpdate.playerAlternativeJerseyNr = (Session.Settings.IS_DEB && String.IsNullOrEmpty(playerToUpdate.playerAlternativeJerseyNr) && playerToUpdate.playerJerseyNr != updateWith.playerJerseyNr) ? playerToUpdate.playerJerseyNr : updateWith.playerAlternativeJerseyNr;
            playerToUpdate.playerJerseyNr = updateWith.playerJerseyNr;
            playerToUpdate.captain = updateWith.captain;
            playerToUpdate.LineupLine = updateWith.LineupLine;
            playerToUpdate.shotsOnGoal = updateWith.shotsOnGoal;
            playerToUpdate.faceoffOpp = updateWith.faceoffOpp;
            playerToUpdate.faceoffSuccess = updateWith.faceoffSuccess;
            playerToUpdate.isStartingPlayer = updateWith.isStartingPlayer;
            playerToUpdate.isHomeTeam = false;
            OnRosterChanged(new RosterUpdateEventArgs(playerToUpdate, RosterUpdateType.Changed));
            Session.CheckManager.CheckDefaultErrors();
        }
        public void DeletePlayer(Gamereport.clsSinglePlayer playerToDelete)
        {
            // The assert checks only in debug builds. List.Remove does nothing for a player not in
            // the list, but the Deleted event is still raised.
            Debug.Assert(((List<Gamereport.clsSinglePlayer>)Session.Data.Gamereport.playersAway).IndexOf(playerToDelete) != -1, "Player to delete not in AwayTeam list");
            ((List<Gamereport.clsSinglePlayer>)Session.Data.Gamereport.playersAway).Remove(playerToDelete);
            OnRosterChanged(new RosterUpdateEventArgs(playerToDelete, RosterUpdateType.Deleted));
            Session.CheckManager.CheckDefaultErrors();
        }

        protected void OnRosterChanged(RosterUpdateEventArgs eventArgs)
        {
            RosterAwayChanged?.Invoke(this, eventArgs);
        }
    }
    /// <summary>
    /// Input for the roster managers' Add and Update. Its isHomeTeam is not read by them, since
    /// each manager sets the side itself.
    /// </summary>
    public class RosterData
    {
        public int? playerid { get; set; }
        public string lastName { get; set; }
        public string firstName { get; set; }
        public string middleName { get; set; }
        public string positionAsString { get; set; }
        public string playerJerseyNr { get; set; }
        public string playerAlternativeJerseyNr { get; set; }
        public string gameLicenseID { get; set; }
        public string captain { get; set; }
        public int? LineupLine { get; set; }
        public int? shotsOnGoal { get; set; }
        public int? faceoffOpp { get; set; }
        public int? faceoffSuccess { get; set; }
        public DateTime? dateOfBirth { get; set; }
        public bool isStartingPlayer { get; set; }
        public bool isHomeTeam { get; set; }

    }
    /// <summary>
    /// Mirror of the away manager for playersHome, with the same duplicate test and jersey rule,
    /// but every player is marked isHomeTeam true.
    /// </summary>
    public class RosterHomeUpdateManager
    {
        public event EventHandler<RosterUpdateEventArgs> RosterHomeChanged;
        public Session Session { get; private set; }

        public RosterHomeUpdateManager(Session session)
        {
            Session = session;
        }

        public void Add(RosterData player)
        {
            Gamereport.clsSinglePlayer newPlayer = new Gamereport.clsSinglePlayer()
            {
                playerid = player.playerid,
                lastName = player.lastName,
                firstName = player.firstName,
                middleName = player.middleName,
                playerJerseyNr = player.playerJerseyNr,
                playerAlternativeJerseyNr = player.playerAlternativeJerseyNr,
                positionAsString = player.positionAsString,
                LineupLine = player.LineupLine,
                gameLicenseID = player.gameLicenseID,
                captain = player.captain,
                shotsOnGoal = player.shotsOnGoal,
                faceoffOpp = player.faceoffOpp,
                faceoffSuccess = player.faceoffSuccess,
                dateOfBirth = player.dateOfBirth,
                isHomeTeam = true,
                isStartingPlayer = player.isStartingPlayer
            };
            // Same duplicate rule as on the away side: an equal playerid and jersey number
            // ignoring case skips the insert but still raises Added. playersHome must be a List at
            // run time.
            if (!Session.Data.Gamereport.playersHome.Any(w => (w.playerid == newPlayer.playerid && w.playerJerseyNr.ToUpper() == newPlayer.playerJerseyNr.ToUpper())))
            {
                ((List<Gamereport.clsSinglePlayer>)Session.Data.Gamereport.playersHome).Add(newPlayer);
            }
            OnRosterChanged(new RosterUpdateEventArgs(newPlayer, RosterUpdateType.Added));
            Session.CheckManager.CheckDefaultErrors();
        }


        public void Update(Gamereport.clsSinglePlayer playerToUpdate, RosterData updateWith)
        {
            playerToUpdate.gameLicenseID = updateWith.gameLicenseID;
            playerToUpdate.positionAsString = updateWith.positionAsString;
            // Reads the old jersey number, so it must stay before the next line; the IS_DEB rule
            // matches the away manager's.
            playerToUpdate.playerAlternativeJerseyNr = (Session.Settings.IS_DEB && String.IsNullOrEmpty(playerToUpdate.playerAlternativeJerseyNr) && playerToUpdate.playerJerseyNr != updateWith.playerJerseyNr) ? playerToUpdate.playerJerseyNr : updateWith.playerAlternativeJerseyNr;
            playerToUpdate.playerJerseyNr = updateWith.playerJerseyNr;
            playerToUpdate.captain = updateWith.captain;
            playerToUpdate.LineupLine = updateWith.LineupLine;
            playerToUpdate.shotsOnGoal = updateWith.shotsOnGoal;
            playerToUpdate.faceoffOpp = updateWith.faceoffOpp;
            playerToUpdate.faceoffSuccess = updateWith.faceoffSuccess;
            playerToUpdate.isStartingPlayer = updateWith.isStartingPlayer;
            playerToUpdate.isHomeTeam = true;
            OnRosterChanged(new RosterUpdateEventArgs(playerToUpdate, RosterUpdateType.Changed));
            Session.CheckManager.CheckDefaultErrors();
        }
        /// <summary>
        /// As on the away side, a player missing from the list is not removed, but Deleted is still
        /// raised.
        /// </summary>
        public void DeletePlayer(Gamereport.clsSinglePlayer playerToDelete)
        {
            Debug.Assert(((List<Gamereport.clsSinglePlayer>)Session.Data.Gamereport.playersHome).IndexOf(playerToDelete) != -1, "Player to delete not in HomeTeam list");
            ((List<Gamereport.clsSinglePlayer>)Session.Data.Gamereport.playersHome).Remove(playerToDelete);
            OnRosterChanged(new RosterUpdateEventArgs(playerToDelete, RosterUpdateType.Deleted));
            Session.CheckManager.CheckDefaultErrors();
        }

        protected void OnRosterChanged(RosterUpdateEventArgs eventArgs)
        {
            RosterHomeChanged?.Invoke(this, eventArgs);
        }
    }
    /// <summary>
    /// Immutable payload shared by both roster events: the player object affected and the update
    /// type.
    /// </summary>
    public class RosterUpdateEventArgs : EventArgs
    {
        public Gamereport.clsSinglePlayer Player { get; }
        public RosterUpdateType EventType { get; }
        public RosterUpdateEventArgs(Gamereport.clsSinglePlayer player, RosterUpdateType eventType)
        {
            Player = player;
            EventType = eventType;
        }
    }
}
