/*
 * Entity Framework 6 database-first context that opens a database from a named or explicit
 * connection string and exposes a DbSet per entity as a root for queries and change tracking.
 * Code-first model building is blocked, so the mapping between these classes and the tables must
 * come from the model metadata named in the connection string. Each instance tracks the entities
 * it loads and is not safe to use from several threads at once, so callers own its lifetime and
 * should dispose it when done.
 */
using System.Data.Entity;
using System.Data.Entity.Infrastructure;

namespace IHDbLibrary
{
    public class DataContext : DbContext
    {
        /// <summary>
        /// Passes the string unchanged to DbContext, which accepts either a full connection string
        /// or a name=... entry; because OnModelCreating throws, a plain provider connection string
        /// without model metadata fails on first use instead of building a model.
        /// </summary>
        public DataContext(string connectionString) : base(connectionString) { }
        /// <summary>
        /// Looks up the DataContext entry in the application configuration; with the name= form,
        /// Entity Framework throws if that entry is missing instead of falling back to a database
        /// chosen by convention.
        /// </summary>
        public DataContext() : base("name=DataContext") { }

        /// <summary>
        /// Entity Framework calls this only when it must build the model from code; when the
        /// connection string carries model metadata it is skipped, and otherwise the exception
        /// stops the context from quietly creating a code-first model.
        /// </summary>
        protected override void OnModelCreating(DbModelBuilder modelBuilder)
        {
            throw new UnintentionalCodeFirstException();
        }

        /// <summary>
        /// DbContext assigns these public sets when it is constructed, so they are not null even
        /// though nothing here sets them. They are virtual, so they can be overridden, for example
        /// by mocks. Each set is named after its entity type, and a new entity needs both a model
        /// entry and a property here before it can be queried through this context.
        /// </summary>
        public virtual DbSet<Account> Account { get; set; }
        public virtual DbSet<GameOfficial> GameOfficial { get; set; }
        public virtual DbSet<GameReport> GameReport { get; set; }
        public virtual DbSet<GameWinningShot> GameWinningShot { get; set; }
        public virtual DbSet<Location> Location { get; set; }
        public virtual DbSet<Login> Login { get; set; }
        public virtual DbSet<Person> Person { get; set; }
        public virtual DbSet<Player> Player { get; set; }
        public virtual DbSet<PlayerStatistik> PlayerStatistik { get; set; }
        public virtual DbSet<PlayerTrophy> PlayerTrophy { get; set; }
        public virtual DbSet<Statistik> Statistik { get; set; }
        public virtual DbSet<Team> Team { get; set; }
        public virtual DbSet<TeamName> TeamName { get; set; }
        public virtual DbSet<TeamStatistik> TeamStatistik { get; set; }
        public virtual DbSet<TeamToDivision> TeamToDivision { get; set; }
        public virtual DbSet<TeamTrophy> TeamTrophy { get; set; }
        public virtual DbSet<TrophyToPlayer> TrophyToPlayer { get; set; }
        public virtual DbSet<TrophyToTeam> TrophyToTeam { get; set; }
        public virtual DbSet<EncounterRuleset> EncounterRuleset { get; set; }
        public virtual DbSet<GameRuleset> GameRuleset { get; set; }
        public virtual DbSet<Division> Division { get; set; }
        public virtual DbSet<GameToDivision> GameToDivision { get; set; }
        public virtual DbSet<Tabelle> Tabelle { get; set; }
        public virtual DbSet<TabellenZeile> TabellenZeile { get; set; }
        /// <summary>
        /// C__RefactorLog is exposed like any other set, so its rows can be queried and changed
        /// through this context.
        /// </summary>
        public virtual DbSet<C__RefactorLog> C__RefactorLog { get; set; }
        public virtual DbSet<Account2League> Account2League { get; set; }
        public virtual DbSet<TeamRoster> TeamRoster { get; set; }
        public virtual DbSet<TeamRosterEntry> TeamRosterEntry { get; set; }
        public virtual DbSet<League> League { get; set; }
        public virtual DbSet<Broadcaster> Broadcaster { get; set; }
        public virtual DbSet<Game2Broadcaster> Game2Broadcaster { get; set; }
        public virtual DbSet<Goal> Goal { get; set; }
        public virtual DbSet<GoalkeeperChange> GoalkeeperChange { get; set; }
        public virtual DbSet<Penalty> Penalty { get; set; }
        public virtual DbSet<Boxscore> Boxscore { get; set; }
        public virtual DbSet<StatsLineGoalkeeper> StatsLineGoalkeeper { get; set; }
        public virtual DbSet<StatsLineSkater> StatsLineSkater { get; set; }
        public virtual DbSet<LastMinuteRegistration> LastMinuteRegistration { get; set; }
        public virtual DbSet<PlayerCareer> PlayerCareer { get; set; }
        public virtual DbSet<BoxscoreTeam> BoxscoreTeam { get; set; }
        public virtual DbSet<StatsLineTeam> StatsLineTeam { get; set; }
        public virtual DbSet<GameReportAddOn> GameReportAddOn { get; set; }
        public virtual DbSet<Suspension> Suspension { get; set; }
        public virtual DbSet<PenaltyRuleset> PenaltyRuleset { get; set; }
        public virtual DbSet<GameReportConfirmationLog> GameReportConfirmationLog { get; set; }
        public virtual DbSet<SpecialPlayingPermission> SpecialPlayingPermission { get; set; }
        public virtual DbSet<GameUploadCalculationRuleset> GameUploadCalculationRuleset { get; set; }
        public virtual DbSet<TableSortRuleset> TableSortRuleset { get; set; }
        public virtual DbSet<LineupStorage> LineupStorage { get; set; }
        public virtual DbSet<AccountToGame> AccountToGame { get; set; }
        public virtual DbSet<AccountToSeason> AccountToSeason { get; set; }
        public virtual DbSet<AccountToTeam> AccountToTeam { get; set; }
        public virtual DbSet<GameDateChangeRequest> GameDateChangeRequest { get; set; }
        public virtual DbSet<PenaltyCode> PenaltyCode { get; set; }
        public virtual DbSet<GameTimeOnIceData> GameTimeOnIceData { get; set; }
        public virtual DbSet<StatsLineGoalkeeperPerTeam> StatsLineGoalkeeperPerTeam { get; set; }
        public virtual DbSet<StatsLineSkaterPerTeam> StatsLineSkaterPerTeam { get; set; }
        public virtual DbSet<Permalink> Permalink { get; set; }
        public virtual DbSet<CustomerToLeagueAccessPermission> CustomerToLeagueAccessPermission { get; set; }
        public virtual DbSet<AfterUploadCalculation> AfterUploadCalculation { get; set; }
        public virtual DbSet<SuspensionLinkedLeague> SuspensionLinkedLeague { get; set; }
        public virtual DbSet<SuspensionLog> SuspensionLog { get; set; }
        /// <summary>
        /// The order of these properties has no effect on the model or on queries.
        /// </summary>
        public virtual DbSet<Game> Game { get; set; }
        public virtual DbSet<GameInvitation> GameInvitation { get; set; }
        public virtual DbSet<CrossLeagueTeamRosterShare> CrossLeagueTeamRosterShare { get; set; }
        public virtual DbSet<CrossLeagueTeamRosterShareLog> CrossLeagueTeamRosterShareLog { get; set; }
        public virtual DbSet<RecurringPenaltyEntry> RecurringPenaltyEntry { get; set; }
        public virtual DbSet<ResetPasswordRequest> ResetPasswordRequest { get; set; }
        public virtual DbSet<GameStreamLink> GameStreamLink { get; set; }
        public virtual DbSet<Permission> Permission { get; set; }
        public virtual DbSet<GameStatus> GameStatus { get; set; }
        public virtual DbSet<PlayerToGameAssignment> PlayerToGameAssignment { get; set; }
        public virtual DbSet<TeamOfficialCareer> TeamOfficialCareer { get; set; }
        public virtual DbSet<AccountToPerson> AccountToPerson { get; set; }
        public virtual DbSet<TeamAutoReplacement> TeamAutoReplacement { get; set; }
        public virtual DbSet<StreakGame> StreakGame { get; set; }
        public virtual DbSet<Streak> Streak { get; set; }
        public virtual DbSet<LocationToHardware> LocationToHardware { get; set; }
        public virtual DbSet<OnSiteHardware> OnSiteHardware { get; set; }
        public virtual DbSet<IgnoreStreamOverlayForGame> IgnoreStreamOverlayForGame { get; set; }
        public virtual DbSet<StreamableOverlayLeague> StreamableOverlayLeague { get; set; }
        public virtual DbSet<GameReportReferee> GameReportReferee { get; set; }
        public virtual DbSet<GameHighlight> GameHighlight { get; set; }
        /// <summary>
        /// SignedSupplementaryReports keeps its plural type name as the set name, like the other
        /// sets that reuse their type name.
        /// </summary>
        public virtual DbSet<SignedSupplementaryReports> SignedSupplementaryReports { get; set; }
    }
}
