/*
 * Game holds one match: the two team ids and references, scores, dates, status codes, ruleset ids,
 * signatures and stored report payloads, plus a collection for each kind of row that belongs to
 * it. A game reaches its divisions through the GameToDivision collection rather than a direct
 * division id, so one game can sit in several divisions. The constructor fills every collection
 * with an empty HashSet, while references, strings, byte arrays and nullable values start null and
 * the int scores and Status start at 0. The class holds no logic, so any rule tying the scalar
 * fields together lives outside it.
 */
namespace IHDbLibrary
{
    using System;
    using System.Collections.Generic;
    
    /// <summary>
    /// The byte arrays such as AdvancedGamereport and the JSON strings travel with the object when
    /// it is serialized, so a Game graph can be heavy.
    /// </summary>
    [Serializable]
    public class Game
    {
        /// <summary>
        /// Suspension and Suspension1 are two separate links from Suspension to Game, and each gets
        /// its own set, so adding to one does not change the other.
        /// </summary>
        public Game()
        {
            this.AccountToGame = new HashSet<AccountToGame>();
            this.Boxscore = new HashSet<Boxscore>();
            this.BoxscoreTeam = new HashSet<BoxscoreTeam>();
            this.GameToDivision = new HashSet<GameToDivision>();
            this.Game2Broadcaster = new HashSet<Game2Broadcaster>();
            this.GameReport = new HashSet<GameReport>();
            this.GameDateChangeRequest = new HashSet<GameDateChangeRequest>();
            this.GoalkeeperChange = new HashSet<GoalkeeperChange>();
            this.Goal = new HashSet<Goal>();
            this.GameReportAddOn = new HashSet<GameReportAddOn>();
            this.GameTimeOnIceData = new HashSet<GameTimeOnIceData>();
            this.GameWinningShot = new HashSet<GameWinningShot>();
            this.LineupStorage = new HashSet<LineupStorage>();
            this.Penalty = new HashSet<Penalty>();
            this.TrophyToPlayer = new HashSet<TrophyToPlayer>();
            this.Suspension = new HashSet<Suspension>();
            this.TeamRoster = new HashSet<TeamRoster>();
            this.TrophyToTeam = new HashSet<TrophyToTeam>();
            this.Suspension1 = new HashSet<Suspension>();
            this.GameInvitation = new HashSet<GameInvitation>();
            this.RecurringPenaltyEntry = new HashSet<RecurringPenaltyEntry>();
            this.GameStreamLink = new HashSet<GameStreamLink>();
            this.GameStatus = new HashSet<GameStatus>();
            this.PlayerToGameAssignment = new HashSet<PlayerToGameAssignment>();
            this.StreakGame = new HashSet<StreakGame>();
            this.IgnoreStreamOverlayForGame = new HashSet<IgnoreStreamOverlayForGame>();
            this.GameReportReferee = new HashSet<GameReportReferee>();
            this.GameHighlight = new HashSet<GameHighlight>();
            this.SignedSupplementaryReports = new HashSet<SignedSupplementaryReports>();
        }
    
        public int Id { get; set; }
        public Nullable<int> CustomerGameId { get; set; }
        public System.Guid Guid { get; set; }
        public string Gamename { get; set; }
        /// <summary>
        /// TeamAid and TeamBid are nullable, so a game can be stored before its opponents are set;
        /// TeamA and TeamB are the matching references.
        /// </summary>
        public Nullable<int> TeamAid { get; set; }
        public Nullable<int> TeamBid { get; set; }
        /// <summary>
        /// ScoreA and ScoreB are non-nullable and start at 0, so in these two fields an unplayed
        /// game and a 0:0 result look the same.
        /// </summary>
        public int ScoreA { get; set; }
        public int ScoreB { get; set; }
        public Nullable<int> LocationId { get; set; }
        public int Status { get; set; }
        public Nullable<int> ExtendedStatus { get; set; }
        public Nullable<System.DateTime> ScheduledDate { get; set; }
        public Nullable<System.DateTime> BeginDate { get; set; }
        public Nullable<System.DateTime> EndDate { get; set; }
        public Nullable<int> Attendance { get; set; }
        public string Infotext { get; set; }
        public bool IsDeleted { get; set; }
        public Nullable<int> EncounterRulesetId { get; set; }
        public Nullable<int> GameRulesetId { get; set; }
        public Nullable<int> PenaltyRulesetId { get; set; }
        public Nullable<int> GameDay { get; set; }
        public Nullable<int> GameRound { get; set; }
        /// <summary>
        /// IsOvertime and IsShootout are nullable ints, not bools, so a check has to handle null
        /// and compare against a number rather than test for true.
        /// </summary>
        public Nullable<int> IsOvertime { get; set; }
        public Nullable<int> IsShootout { get; set; }
        public Nullable<int> Livetime { get; set; }
        public string LivetimeString { get; set; }
        /// <summary>
        /// DateTBD and TimeTBD have three states, true, false or null, and code that treats null as
        /// false must do so itself.
        /// </summary>
        public Nullable<bool> DateTBD { get; set; }
        public Nullable<bool> TimeTBD { get; set; }
        public Nullable<bool> IsEgrepDownloadable { get; set; }
        public string RedSignature { get; set; }
        public string BlueSignature { get; set; }
        public Nullable<bool> SMSConfirmationEnabled { get; set; }
        public string YoutubeURL { get; set; }
        public byte[] AdvancedGamereport { get; set; }
        public string SeriesStandings { get; set; }
        /// <summary>
        /// The time-on-ice snapshot exists in three copies, for the whole game, the home side and
        /// the away side, each paired with its own last-upload time.
        /// </summary>
        public string TimeOnIceSnapshot { get; set; }
        public Nullable<System.DateTime> LastTimeOnIceSnapshotUpload { get; set; }
        public byte[] AdvancedGamereportHome { get; set; }
        public byte[] AdvancedGamereportAway { get; set; }
        public string TimeOnIceSnapshotHome { get; set; }
        public Nullable<System.DateTime> LastTimeOnIceSnapshotUploadHome { get; set; }
        public string TimeOnIceSnapshotAway { get; set; }
        public Nullable<System.DateTime> LastTimeOnIceSnapshotUploadAway { get; set; }
        public string GametimeLog { get; set; }
        public string GameAccessCode { get; set; }
        public Nullable<System.DateTime> LastChangeOfGameSetup { get; set; }
        /// <summary>
        /// The half scores are nullable, unlike ScoreA and ScoreB, so null means not recorded;
        /// EncounterRuleset has matching halftime point values.
        /// </summary>
        public Nullable<int> ScoreAfirstHalf { get; set; }
        public Nullable<int> ScoreBfirstHalf { get; set; }
        public Nullable<int> ScoreAsecondHalf { get; set; }
        public Nullable<int> ScoreBsecondHalf { get; set; }
        public string JsonData { get; set; }
        public string JsonStreamData { get; set; }
    
        public virtual ICollection<AccountToGame> AccountToGame { get; set; }
        public virtual ICollection<Boxscore> Boxscore { get; set; }
        public virtual ICollection<BoxscoreTeam> BoxscoreTeam { get; set; }
        public virtual EncounterRuleset EncounterRuleset { get; set; }
        public virtual Team TeamB { get; set; }
        /// <summary>
        /// GameToDivision is the join between games and divisions, and Division holds the other
        /// side of it.
        /// </summary>
        public virtual ICollection<GameToDivision> GameToDivision { get; set; }
        public virtual ICollection<Game2Broadcaster> Game2Broadcaster { get; set; }
        public virtual GameRuleset GameRuleset { get; set; }
        public virtual PenaltyRuleset PenaltyRuleset { get; set; }
        public virtual ICollection<GameReport> GameReport { get; set; }
        public virtual ICollection<GameDateChangeRequest> GameDateChangeRequest { get; set; }
        public virtual ICollection<GoalkeeperChange> GoalkeeperChange { get; set; }
        public virtual ICollection<Goal> Goal { get; set; }
        public virtual ICollection<GameReportAddOn> GameReportAddOn { get; set; }
        public virtual ICollection<GameTimeOnIceData> GameTimeOnIceData { get; set; }
        public virtual ICollection<GameWinningShot> GameWinningShot { get; set; }
        public virtual Team TeamA { get; set; }
        public virtual ICollection<LineupStorage> LineupStorage { get; set; }
        public virtual Location Location { get; set; }
        public virtual ICollection<Penalty> Penalty { get; set; }
        public virtual ICollection<TrophyToPlayer> TrophyToPlayer { get; set; }
        public virtual ICollection<Suspension> Suspension { get; set; }
        public virtual ICollection<TeamRoster> TeamRoster { get; set; }
        public virtual ICollection<TrophyToTeam> TrophyToTeam { get; set; }
        public virtual ICollection<Suspension> Suspension1 { get; set; }
        public virtual ICollection<GameInvitation> GameInvitation { get; set; }
        public virtual ICollection<RecurringPenaltyEntry> RecurringPenaltyEntry { get; set; }
        public virtual ICollection<GameStreamLink> GameStreamLink { get; set; }
        public virtual ICollection<GameStatus> GameStatus { get; set; }
        public virtual ICollection<PlayerToGameAssignment> PlayerToGameAssignment { get; set; }
        public virtual ICollection<StreakGame> StreakGame { get; set; }
        public virtual ICollection<IgnoreStreamOverlayForGame> IgnoreStreamOverlayForGame { get; set; }
        public virtual ICollection<GameReportReferee> GameReportReferee { get; set; }
        public virtual ICollection<GameHighlight> GameHighlight { get; set; }
        public virtual ICollection<SignedSupplementaryReports> SignedSupplementaryReports { get; set; }
    }
}
