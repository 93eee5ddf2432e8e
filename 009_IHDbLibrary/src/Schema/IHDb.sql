-- Schema of the league database that IHDbLibrary.DataContext reads (MariaDB / MySQL).
-- One table per entity class, columns named as its properties; keys and foreign keys as its navigation properties imply.
-- SuspensionGame links Suspension.Game1 with Game.Suspension1. Safe to run again: it only creates what is missing.
SET FOREIGN_KEY_CHECKS = 0;

CREATE TABLE IF NOT EXISTS `Account` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `Username` LONGTEXT NULL,
  `Password` LONGTEXT NULL,
  `RecoveryEMail` LONGTEXT NULL,
  `LeagueId` INT NOT NULL,
  `DivisionId` INT NOT NULL,
  `AccountSettings` LONGTEXT NULL,
  `Lastname` LONGTEXT NULL,
  `Firstname` LONGTEXT NULL,
  PRIMARY KEY (`Id`),
  CONSTRAINT `FK_Account_League` FOREIGN KEY (`LeagueId`) REFERENCES `League` (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `Account2League` (
  `AccountId` INT NOT NULL,
  `LeagueId` INT NOT NULL,
  `PermissionLevel` INT NULL,
  `ReceiveSuspensionReports` TINYINT(1) NOT NULL,
  `LeagueSpecificSettings` LONGTEXT NULL,
  PRIMARY KEY (`AccountId`, `LeagueId`),
  CONSTRAINT `FK_Account2League_Account` FOREIGN KEY (`AccountId`) REFERENCES `Account` (`Id`),
  CONSTRAINT `FK_Account2League_League` FOREIGN KEY (`LeagueId`) REFERENCES `League` (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `AccountToGame` (
  `AccountId` INT NOT NULL,
  `GameId` INT NOT NULL,
  `PermissionLevel` INT NULL,
  PRIMARY KEY (`AccountId`, `GameId`),
  CONSTRAINT `FK_AccountToGame_Account` FOREIGN KEY (`AccountId`) REFERENCES `Account` (`Id`),
  CONSTRAINT `FK_AccountToGame_Game` FOREIGN KEY (`GameId`) REFERENCES `Game` (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `AccountToPerson` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `AccountId` INT NULL,
  `PersonId` INT NULL,
  PRIMARY KEY (`Id`),
  CONSTRAINT `FK_AccountToPerson_Account` FOREIGN KEY (`AccountId`) REFERENCES `Account` (`Id`),
  CONSTRAINT `FK_AccountToPerson_Person` FOREIGN KEY (`PersonId`) REFERENCES `Person` (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `AccountToSeason` (
  `AccountId` INT NOT NULL,
  `DivisionId` INT NOT NULL,
  `PermissionLevel` INT NULL,
  PRIMARY KEY (`AccountId`, `DivisionId`),
  CONSTRAINT `FK_AccountToSeason_Account` FOREIGN KEY (`AccountId`) REFERENCES `Account` (`Id`),
  CONSTRAINT `FK_AccountToSeason_Division` FOREIGN KEY (`DivisionId`) REFERENCES `Division` (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `AccountToTeam` (
  `AccountId` INT NOT NULL,
  `TeamId` INT NOT NULL,
  `PermissionLevel` INT NULL,
  PRIMARY KEY (`AccountId`, `TeamId`),
  CONSTRAINT `FK_AccountToTeam_Account` FOREIGN KEY (`AccountId`) REFERENCES `Account` (`Id`),
  CONSTRAINT `FK_AccountToTeam_Team` FOREIGN KEY (`TeamId`) REFERENCES `Team` (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `AfterUploadCalculation` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `LeagueId` INT NULL,
  `DivisionId` INT NULL,
  `ConferenceId` INT NULL,
  `GameDay` INT NULL,
  `StatusLevel` INT NULL,
  `IsCombination` TINYINT(1) NOT NULL,
  `CombinationDivIds` LONGTEXT NULL,
  `IsActive` TINYINT(1) NOT NULL,
  PRIMARY KEY (`Id`),
  CONSTRAINT `FK_AfterUploadCalculation_Division` FOREIGN KEY (`DivisionId`) REFERENCES `Division` (`Id`),
  CONSTRAINT `FK_AfterUploadCalculation_Division1` FOREIGN KEY (`ConferenceId`) REFERENCES `Division` (`Id`),
  CONSTRAINT `FK_AfterUploadCalculation_League` FOREIGN KEY (`LeagueId`) REFERENCES `League` (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `Boxscore` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `PersonId` INT NULL,
  `GameId` INT NULL,
  `TeamId` INT NULL,
  `JerseyNr` INT NULL,
  `Position` LONGTEXT NULL,
  `LineupLine` INT NULL,
  `GoalkeeperStatus` INT NULL,
  `IsStartingPlayer` INT NULL,
  `TimeOnIce` INT NULL,
  `Shifts` INT NULL,
  `AverageShiftTime` DECIMAL(18,2) NULL,
  `ShotsAgainst` INT NULL,
  `GoalsAgainst` INT NULL,
  `GoalsAgainstAverage` DECIMAL(18,2) NULL,
  `GameResult` LONGTEXT NULL,
  `MvpStar` INT NULL,
  `PlusMinus` INT NULL,
  `ShotsOnGoal` INT NULL,
  `GoalsScored` INT NULL,
  `Assists` INT NULL,
  `PenaltySeconds` INT NULL,
  `FaceoffWins` INT NULL,
  `FaceoffTotal` INT NULL,
  `ShotsBlocked` INT NULL,
  `ShotsTaken` INT NULL,
  `Hits` INT NULL,
  `HitsTaken` INT NULL,
  `FederationPoints` DECIMAL(18,2) NULL,
  `HasShutOut` INT NULL,
  `MinorPenalties` INT NULL,
  `MajorPenalties` INT NULL,
  `MisconductPenalties` INT NULL,
  `GameMisconductPenalties` INT NULL,
  `MatchPenalties` INT NULL,
  `GameReportId` INT NULL,
  `PowerplayGoals` INT NULL,
  `ShorthandedGoals` INT NULL,
  `PowerplayAssists` INT NULL,
  `ShorthandedAssists` INT NULL,
  `GameWinningGoals` INT NULL,
  `GameTyingGoals` INT NULL,
  `GameWonRegular` INT NULL,
  `GameWonOvertime` INT NULL,
  `GameTie` INT NULL,
  `GameLostOvertime` INT NULL,
  `GameLostRegular` INT NULL,
  PRIMARY KEY (`Id`),
  CONSTRAINT `FK_Boxscore_Person` FOREIGN KEY (`PersonId`) REFERENCES `Person` (`Id`),
  CONSTRAINT `FK_Boxscore_Team` FOREIGN KEY (`TeamId`) REFERENCES `Team` (`Id`),
  CONSTRAINT `FK_Boxscore_GameReport` FOREIGN KEY (`GameReportId`) REFERENCES `GameReport` (`Id`),
  CONSTRAINT `FK_Boxscore_Game` FOREIGN KEY (`GameId`) REFERENCES `Game` (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `BoxscoreTeam` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `GameId` INT NULL,
  `TeamId` INT NULL,
  `GameReportId` INT NULL,
  `GoalsScored` INT NULL,
  `GoalsReceived` INT NULL,
  `ScoredFirstGoal` INT NULL,
  `WonAfterTrailing` INT NULL,
  `LostAfterLeading` INT NULL,
  `WonAfterLeadingAfterPeriodOne` INT NULL,
  `WonAfterLeadingAfterPeriodTwo` INT NULL,
  `PowerplaySuccesses` INT NULL,
  `PowerplayTotal` INT NULL,
  `TimeOnPowerplay` INT NULL,
  `PenaltykillSuccesses` INT NULL,
  `PenaltykillTotal` INT NULL,
  `TimeOnPenaltykill` INT NULL,
  `PowerplayGoalsAgainst` INT NULL,
  `ShortHandedGoalsFor` INT NULL,
  `ShortHandedGoalsAgainst` INT NULL,
  `ShotsOnGoalTotal` INT NULL,
  `ShotsAgainstTotal` INT NULL,
  `ShotsOnGoalPeriod1` INT NULL,
  `ShotsAgainstPeriod1` INT NULL,
  `ShotsOnGoalPeriod2` INT NULL,
  `ShotsAgainstPeriod2` INT NULL,
  `ShotsOnGoalPeriod3` INT NULL,
  `ShotsAgainstPeriod3` INT NULL,
  `ShotsOnGoalOT` INT NULL,
  `ShotsAgainstOT` INT NULL,
  `FaceoffsWonTotal` INT NULL,
  `FaceoffsLostTotal` INT NULL,
  `FaceoffsWonDefensiveZone` INT NULL,
  `FaceoffsLostDefensiveZone` INT NULL,
  `FaceoffsWonNeutralZone` INT NULL,
  `FaceoffsLostNeutralZone` INT NULL,
  `FaceoffsWonOffensiveZone` INT NULL,
  `FaceoffsLostOffensiveZone` INT NULL,
  `PenaltySeconds` INT NULL,
  `PenaltyMinor` INT NULL,
  `PenaltyMajor` INT NULL,
  `PenaltyMisconduct` INT NULL,
  `PenaltyGameMisconduct` INT NULL,
  `PenaltyMatchPenalty` INT NULL,
  `TimeLeading` INT NULL,
  `TimeTied` INT NULL,
  `TimeTrailing` INT NULL,
  `FiveOnFiveStrengthGoalsFor` INT NULL,
  `FiveOnFiveStrengthGoalsAgainst` INT NULL,
  `WonWhileOutshootingOpponent` INT NULL,
  `GameWins` INT NULL,
  `GameWinsOvertime` INT NULL,
  `GameWinsShootout` INT NULL,
  `GameTies` INT NULL,
  `GamesLostOvertime` INT NULL,
  `GamesLostShootout` INT NULL,
  `GamesLost` INT NULL,
  `Attendance` INT NULL,
  `GameStrengthEvenTime` INT NULL,
  `GameStrengthPlusOneTime` INT NULL,
  `GameStrengthPlusTwoTime` INT NULL,
  `GameStrengthMinusOneTime` INT NULL,
  `GameStrengthMinusTwoTime` INT NULL,
  PRIMARY KEY (`Id`),
  CONSTRAINT `FK_BoxscoreTeam_GameReport` FOREIGN KEY (`GameReportId`) REFERENCES `GameReport` (`Id`),
  CONSTRAINT `FK_BoxscoreTeam_Team` FOREIGN KEY (`TeamId`) REFERENCES `Team` (`Id`),
  CONSTRAINT `FK_BoxscoreTeam_Game` FOREIGN KEY (`GameId`) REFERENCES `Game` (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `Broadcaster` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `CompanyName` LONGTEXT NULL,
  `Value` INT NULL,
  `Nation` LONGTEXT NULL,
  `DefaultUrl` LONGTEXT NULL,
  PRIMARY KEY (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `__RefactorLog` (
  `OperationKey` CHAR(36) NOT NULL,
  PRIMARY KEY (`OperationKey`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `CrossLeagueTeamRosterShare` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `DestinationLeagueId` INT NULL,
  `SourceLeagueId` INT NULL,
  `SpecificTeamLinks` LONGTEXT NULL,
  PRIMARY KEY (`Id`),
  CONSTRAINT `FK_CrossLeagueTeamRosterShare_League` FOREIGN KEY (`DestinationLeagueId`) REFERENCES `League` (`Id`),
  CONSTRAINT `FK_CrossLeagueTeamRosterShare_League1` FOREIGN KEY (`SourceLeagueId`) REFERENCES `League` (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `CrossLeagueTeamRosterShareLog` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `GameId` INT NULL,
  `PersonId` INT NULL,
  `DestinationTeamId` INT NULL,
  `SourceTeamId` INT NULL,
  `RequestTimestamp` DATETIME NULL,
  `InfoMailSentAt` DATETIME NULL,
  PRIMARY KEY (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `CustomerToLeagueAccessPermission` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `CustomerPassphrase` LONGTEXT NULL,
  `AllowedLeagues` LONGTEXT NULL,
  `AllowedParentLeagues` LONGTEXT NULL,
  PRIMARY KEY (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `Division` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `DivisionName` LONGTEXT NULL,
  `LeagueId` INT NOT NULL,
  `DivisionType` INT NOT NULL,
  `EncounterRulesetId` INT NULL,
  `GameRulesetId` INT NULL,
  `IsDeleted` TINYINT(1) NOT NULL,
  `Von` DATETIME NULL,
  `Bis` DATETIME NULL,
  `ParentDivId` INT NULL,
  `myTeamGuid` CHAR(36) NULL,
  `PenaltyRulesetId` INT NULL,
  `TableSortRulesetId` INT NULL,
  `GameUploadCalculationRulesetId` INT NULL,
  `LastScheduleUpdate` DATETIME NULL,
  `IsDecided` TINYINT(1) NOT NULL,
  `VictoriesTeamA` INT NOT NULL,
  `VictoriesTeamB` INT NOT NULL,
  `GridPositionX` INT NOT NULL,
  `GridPositionY` INT NOT NULL,
  `DivisionShortname` LONGTEXT NULL,
  `GameConfirmationRulesetId` INT NULL,
  `GPxxGUID` CHAR(36) NULL,
  `DivisionSuffixname` LONGTEXT NULL,
  `SeasonPhase` LONGTEXT NULL,
  PRIMARY KEY (`Id`),
  CONSTRAINT `FK_Division_EncounterRuleset` FOREIGN KEY (`EncounterRulesetId`) REFERENCES `EncounterRuleset` (`Id`),
  CONSTRAINT `FK_Division_GameRuleset` FOREIGN KEY (`GameRulesetId`) REFERENCES `GameRuleset` (`Id`),
  CONSTRAINT `FK_Division_Division2` FOREIGN KEY (`ParentDivId`) REFERENCES `Division` (`Id`),
  CONSTRAINT `FK_Division_League` FOREIGN KEY (`LeagueId`) REFERENCES `League` (`Id`),
  CONSTRAINT `FK_Division_PenaltyRuleset` FOREIGN KEY (`PenaltyRulesetId`) REFERENCES `PenaltyRuleset` (`Id`),
  CONSTRAINT `FK_Division_GameUploadCalculationRuleset` FOREIGN KEY (`GameUploadCalculationRulesetId`) REFERENCES `GameUploadCalculationRuleset` (`Id`),
  CONSTRAINT `FK_Division_TableSortRuleset` FOREIGN KEY (`TableSortRulesetId`) REFERENCES `TableSortRuleset` (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `EncounterRuleset` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `BestOf` INT NOT NULL,
  `ForeignGoal` TINYINT(1) NOT NULL,
  `WinPts` INT NOT NULL,
  `TiePts` INT NOT NULL,
  `LossPts` INT NOT NULL,
  `OvertimeWinPts` INT NOT NULL,
  `OvertimeLossPts` INT NOT NULL,
  `ShootoutWinPts` INT NOT NULL,
  `ShootoutLossPts` INT NOT NULL,
  `Name` LONGTEXT NULL,
  `HalftimeWinPts` INT NOT NULL,
  `HalftimeTiePts` INT NOT NULL,
  `HalftimeLossPts` INT NOT NULL,
  `GPxxGUID` CHAR(36) NULL,
  PRIMARY KEY (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `Game` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `CustomerGameId` INT NULL,
  `Guid` CHAR(36) NOT NULL,
  `Gamename` LONGTEXT NULL,
  `TeamAid` INT NULL,
  `TeamBid` INT NULL,
  `ScoreA` INT NOT NULL,
  `ScoreB` INT NOT NULL,
  `LocationId` INT NULL,
  `Status` INT NOT NULL,
  `ExtendedStatus` INT NULL,
  `ScheduledDate` DATETIME NULL,
  `BeginDate` DATETIME NULL,
  `EndDate` DATETIME NULL,
  `Attendance` INT NULL,
  `Infotext` LONGTEXT NULL,
  `IsDeleted` TINYINT(1) NOT NULL,
  `EncounterRulesetId` INT NULL,
  `GameRulesetId` INT NULL,
  `PenaltyRulesetId` INT NULL,
  `GameDay` INT NULL,
  `GameRound` INT NULL,
  `IsOvertime` INT NULL,
  `IsShootout` INT NULL,
  `Livetime` INT NULL,
  `LivetimeString` LONGTEXT NULL,
  `DateTBD` TINYINT(1) NULL,
  `TimeTBD` TINYINT(1) NULL,
  `IsEgrepDownloadable` TINYINT(1) NULL,
  `RedSignature` LONGTEXT NULL,
  `BlueSignature` LONGTEXT NULL,
  `SMSConfirmationEnabled` TINYINT(1) NULL,
  `YoutubeURL` LONGTEXT NULL,
  `AdvancedGamereport` LONGBLOB NULL,
  `SeriesStandings` LONGTEXT NULL,
  `TimeOnIceSnapshot` LONGTEXT NULL,
  `LastTimeOnIceSnapshotUpload` DATETIME NULL,
  `AdvancedGamereportHome` LONGBLOB NULL,
  `AdvancedGamereportAway` LONGBLOB NULL,
  `TimeOnIceSnapshotHome` LONGTEXT NULL,
  `LastTimeOnIceSnapshotUploadHome` DATETIME NULL,
  `TimeOnIceSnapshotAway` LONGTEXT NULL,
  `LastTimeOnIceSnapshotUploadAway` DATETIME NULL,
  `GametimeLog` LONGTEXT NULL,
  `GameAccessCode` LONGTEXT NULL,
  `LastChangeOfGameSetup` DATETIME NULL,
  `ScoreAfirstHalf` INT NULL,
  `ScoreBfirstHalf` INT NULL,
  `ScoreAsecondHalf` INT NULL,
  `ScoreBsecondHalf` INT NULL,
  `JsonData` LONGTEXT NULL,
  `JsonStreamData` LONGTEXT NULL,
  PRIMARY KEY (`Id`),
  CONSTRAINT `FK_Game_EncounterRuleset` FOREIGN KEY (`EncounterRulesetId`) REFERENCES `EncounterRuleset` (`Id`),
  CONSTRAINT `FK_Game_TeamB` FOREIGN KEY (`TeamBid`) REFERENCES `Team` (`Id`),
  CONSTRAINT `FK_Game_GameRuleset` FOREIGN KEY (`GameRulesetId`) REFERENCES `GameRuleset` (`Id`),
  CONSTRAINT `FK_Game_PenaltyRuleset` FOREIGN KEY (`PenaltyRulesetId`) REFERENCES `PenaltyRuleset` (`Id`),
  CONSTRAINT `FK_Game_TeamA` FOREIGN KEY (`TeamAid`) REFERENCES `Team` (`Id`),
  CONSTRAINT `FK_Game_Location` FOREIGN KEY (`LocationId`) REFERENCES `Location` (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `Game2Broadcaster` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `GameId` INT NULL,
  `BroadcasterId` INT NULL,
  `BroadcastUrl` LONGTEXT NULL,
  `BroadcastBeginTime` DATETIME NULL,
  PRIMARY KEY (`Id`),
  CONSTRAINT `FK_Game2Broadcaster_Broadcaster` FOREIGN KEY (`BroadcasterId`) REFERENCES `Broadcaster` (`Id`),
  CONSTRAINT `FK_Game2Broadcaster_Game` FOREIGN KEY (`GameId`) REFERENCES `Game` (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `GameDateChangeRequest` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `GameId` INT NOT NULL,
  `LeagueId` INT NOT NULL,
  `ConfirmedByTeamA` LONGTEXT NULL,
  `ConfirmedAtTeamA` DATETIME NULL,
  `ConfirmedByTeamB` LONGTEXT NULL,
  `ConfirmedAtTeamB` DATETIME NULL,
  `ConfirmedByLeagueOfficial` LONGTEXT NULL,
  `ConfirmedAtLeagueOfficial` DATETIME NULL,
  `RequestedNewGameDate` DATETIME NULL,
  `RequestStatus` INT NOT NULL,
  `CommentaryTeamA` LONGTEXT NULL,
  `CommentaryTeamB` LONGTEXT NULL,
  `CommentaryTeamLeagueOfficial` LONGTEXT NULL,
  `RequestGuid` CHAR(36) NULL,
  `CompetitionId` INT NULL,
  `Reason` LONGTEXT NULL,
  `TimeToBeDetermined` TINYINT(1) NOT NULL,
  `CreatedByUsername` LONGTEXT NULL,
  `CreatedAt` DATETIME NULL,
  `OriginalGameDate` DATETIME NULL,
  `OriginalTimeTBD` TINYINT(1) NOT NULL,
  PRIMARY KEY (`Id`),
  CONSTRAINT `FK_GameDateChangeRequest_League` FOREIGN KEY (`LeagueId`) REFERENCES `League` (`Id`),
  CONSTRAINT `FK_GameDateChangeRequest_Game` FOREIGN KEY (`GameId`) REFERENCES `Game` (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `GameHighlight` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `GameId` INT NULL,
  `ServerTimeUtc` DATETIME NULL,
  `ReportedBy` LONGTEXT NULL,
  `TriggerType` LONGTEXT NULL,
  `ClientTimeUtc` DATETIME NULL,
  `JsonData` LONGTEXT NULL,
  PRIMARY KEY (`Id`),
  CONSTRAINT `FK_GameHighlight_Game` FOREIGN KEY (`GameId`) REFERENCES `Game` (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `GameInvitation` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `GameId` INT NULL,
  `ConfirmedByTeamA` LONGTEXT NULL,
  `ConfirmedAtTeamA` DATETIME NULL,
  `ConfirmedByTeamB` LONGTEXT NULL,
  `ConfirmedAtTeamB` DATETIME NULL,
  `ConfirmedByLeagueOfficial` LONGTEXT NULL,
  `ConfirmedAtLeagueOfficial` DATETIME NULL,
  `CompetitionName` LONGTEXT NULL,
  `CompetitionId` INT NULL,
  `CommentaryTeamA` LONGTEXT NULL,
  `CommentaryTeamB` LONGTEXT NULL,
  `CommentaryTeamLeagueOfficial` LONGTEXT NULL,
  `LocationId` INT NULL,
  `OriginalGameDate` DATETIME NULL,
  `RequestedNewGameDate` DATETIME NULL,
  `RequestStatus` INT NOT NULL,
  `HomeTeamJerseyColor` LONGTEXT NULL,
  `OriginalGameDatetime` DATETIME NULL,
  `RequestedGameTime` LONGTEXT NULL,
  `RequestedWarmUpTime` LONGTEXT NULL,
  `WarmUpDuration` LONGTEXT NULL,
  `WarmUpWithPuck` TINYINT(1) NOT NULL,
  PRIMARY KEY (`Id`),
  CONSTRAINT `FK_GameInvitation_Game` FOREIGN KEY (`GameId`) REFERENCES `Game` (`Id`),
  CONSTRAINT `FK_GameInvitation_Location` FOREIGN KEY (`LocationId`) REFERENCES `Location` (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `GameOfficial` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `PersonId` INT NOT NULL,
  `PassNr` LONGTEXT NULL,
  `SignaturePassword` LONGTEXT NULL,
  `SignatureCellPhoneNumber` LONGTEXT NULL,
  `LeagueId` INT NULL,
  PRIMARY KEY (`Id`),
  CONSTRAINT `FK_GameOfficial_Person` FOREIGN KEY (`PersonId`) REFERENCES `Person` (`Id`),
  CONSTRAINT `FK_GameOfficial_League` FOREIGN KEY (`LeagueId`) REFERENCES `League` (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `GameReport` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `GameId` INT NOT NULL,
  `Version` INT NOT NULL,
  `SerializedData` LONGTEXT NULL,
  `Status` INT NULL,
  `UploadDate` DATETIME NULL,
  `FileVersion` LONGTEXT NULL,
  `UploadedFile` LONGBLOB NULL,
  `UploadUser` LONGTEXT NULL,
  `TransferredIntoDB` DATETIME NULL,
  `SignatureConfimationCode` LONGTEXT NULL,
  `RedConfirmationId` INT NULL,
  `BlueConfirmationId` INT NULL,
  `SignatureConfirmationDate` DATETIME NULL,
  `GameGeprueft` INT NULL,
  `DatumPruefung` DATETIME NULL,
  PRIMARY KEY (`Id`),
  CONSTRAINT `FK_GameReport_GameOfficial` FOREIGN KEY (`RedConfirmationId`) REFERENCES `GameOfficial` (`Id`),
  CONSTRAINT `FK_GameReport_GameOfficial1` FOREIGN KEY (`BlueConfirmationId`) REFERENCES `GameOfficial` (`Id`),
  CONSTRAINT `FK_GameReport_Game` FOREIGN KEY (`GameId`) REFERENCES `Game` (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `GameReportAddOn` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `GameId` INT NULL,
  `FaceoffData` LONGBLOB NULL,
  `ShotData` LONGBLOB NULL,
  `ActionData` LONGBLOB NULL,
  `UploadedFile` LONGBLOB NULL,
  `FaceoffDataJson` LONGTEXT NULL,
  `ShotDataJson` LONGTEXT NULL,
  PRIMARY KEY (`Id`),
  CONSTRAINT `FK_GameReportAddOn_Game` FOREIGN KEY (`GameId`) REFERENCES `Game` (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `GameReportConfirmationLog` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `ConfirmationDate` DATETIME NULL,
  `ConfirmationSuccess` TINYINT(1) NULL,
  `IncorrectData` LONGTEXT NULL,
  `CorrectGameOfficialId` INT NULL,
  `ConfirmationMethod` INT NULL,
  `GameReportId` INT NULL,
  PRIMARY KEY (`Id`),
  CONSTRAINT `FK_GameReportConfirmationLog_GameOfficial` FOREIGN KEY (`CorrectGameOfficialId`) REFERENCES `GameOfficial` (`Id`),
  CONSTRAINT `FK_GameReportConfirmationLog_GameReport` FOREIGN KEY (`GameReportId`) REFERENCES `GameReport` (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `GameReportReferee` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `GameId` INT NULL,
  `Status` LONGTEXT NULL,
  `StatusChangedBy` LONGTEXT NULL,
  `StatusChangedAt` DATETIME NULL,
  `HomeConfirmationBy` LONGTEXT NULL,
  `HomeConfirmationAt` DATETIME NULL,
  `AwayConfirmationBy` LONGTEXT NULL,
  `AwayConfirmationAt` DATETIME NULL,
  `ReportJson` LONGTEXT NULL,
  `GameReportVersion` INT NOT NULL,
  PRIMARY KEY (`Id`),
  CONSTRAINT `FK_GameReportReferee_Game` FOREIGN KEY (`GameId`) REFERENCES `Game` (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `GameRuleset` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `PeriodNum` INT NOT NULL,
  `PeriodLengthSek` INT NOT NULL,
  `OvertimeNum` INT NOT NULL,
  `OvertimeLengthSek` INT NOT NULL,
  `ShootoutShots` INT NOT NULL,
  `Name` LONGTEXT NULL,
  `GPxxGUID` CHAR(36) NULL,
  `LeagueId` INT NULL,
  PRIMARY KEY (`Id`),
  CONSTRAINT `FK_GameRuleset_League` FOREIGN KEY (`LeagueId`) REFERENCES `League` (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `GameStatus` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `GameId` INT NULL,
  `Status` LONGTEXT NULL,
  `ValidFrom` DATETIME NULL,
  `ValidUntil` DATETIME NULL,
  `ChangedAt` DATETIME NULL,
  `FacecheckTokenHome` CHAR(36) NULL,
  `FacecheckTokenAway` CHAR(36) NULL,
  `SupplementaryAcceptedByHomeAt` DATETIME NULL,
  `SupplementaryAcceptedByHomeBy` LONGTEXT NULL,
  `SupplementaryAcceptedByAwayAt` DATETIME NULL,
  `SupplementaryAcceptedByAwayBy` LONGTEXT NULL,
  `HomeRosterIsPublic` TINYINT(1) NOT NULL,
  `AwayRosterIsPublic` TINYINT(1) NOT NULL,
  PRIMARY KEY (`Id`),
  CONSTRAINT `FK_GameStatus_Game` FOREIGN KEY (`GameId`) REFERENCES `Game` (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `GameStreamLink` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `GameId` INT NULL,
  `StatusSearchString` LONGTEXT NULL,
  `PublicDisplayDate` DATETIME NULL,
  `JsonData` LONGTEXT NULL,
  `LastUpdate` DATETIME NULL,
  PRIMARY KEY (`Id`),
  CONSTRAINT `FK_GameStreamLink_Game` FOREIGN KEY (`GameId`) REFERENCES `Game` (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `GameTimeOnIceData` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `GameId` INT NULL,
  `TimeOnIceSnapshot` LONGTEXT NULL,
  `LastTimeOnIceSnapshotUpload` DATETIME NULL,
  `AdvancedGamereportHome` LONGBLOB NULL,
  `AdvancedGamereportAway` LONGBLOB NULL,
  `TimeOnIceSnapshotHome` LONGTEXT NULL,
  `LastTimeOnIceSnapshotUploadHome` DATETIME NULL,
  `TimeOnIceSnapshotAway` LONGTEXT NULL,
  `LastTimeOnIceSnapshotUploadAway` DATETIME NULL,
  `GametimeLog` LONGTEXT NULL,
  PRIMARY KEY (`Id`),
  CONSTRAINT `FK_GameTimeOnIceData_Game` FOREIGN KEY (`GameId`) REFERENCES `Game` (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `GameToDivision` (
  `GameId` INT NOT NULL,
  `DivisionId` INT NOT NULL,
  `IsCloned` TINYINT(1) NOT NULL,
  PRIMARY KEY (`GameId`, `DivisionId`),
  CONSTRAINT `FK_GameToDivision_Division` FOREIGN KEY (`DivisionId`) REFERENCES `Division` (`Id`),
  CONSTRAINT `FK_GameToDivision_Game` FOREIGN KEY (`GameId`) REFERENCES `Game` (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `GameUploadCalculationRuleset` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `Description` LONGTEXT NULL,
  PRIMARY KEY (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `GameWinningShot` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `GameId` INT NULL,
  `ShotOrder` INT NULL,
  `PlayerId` INT NULL,
  `GoalkeeperId` INT NULL,
  `HasScored` INT NULL,
  `IsDecisivePenalty` INT NULL,
  PRIMARY KEY (`Id`),
  CONSTRAINT `FK_GameWinningShot_Person` FOREIGN KEY (`PlayerId`) REFERENCES `Person` (`Id`),
  CONSTRAINT `FK_GameWinningShot_Person1` FOREIGN KEY (`GoalkeeperId`) REFERENCES `Person` (`Id`),
  CONSTRAINT `FK_GameWinningShot_Game` FOREIGN KEY (`GameId`) REFERENCES `Game` (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `Goal` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `ScorerId` INT NULL,
  `AssistId` INT NULL,
  `Assist2Id` INT NULL,
  `GameId` INT NULL,
  `TeamId` INT NULL,
  `GametimeSek` INT NULL,
  `Minu` INT NULL,
  `Seku` INT NULL,
  `GameStrength` INT NULL,
  `IsEmptyNet` INT NULL,
  `IsPenaltyShot` INT NULL,
  `IsEigentor` INT NULL,
  `PositiveP1` INT NULL,
  `PositiveP2` INT NULL,
  `PositiveP3` INT NULL,
  `PositiveP4` INT NULL,
  `PositiveP5` INT NULL,
  `PositiveP6` INT NULL,
  `NegativeP1` INT NULL,
  `NegativeP2` INT NULL,
  `NegativeP3` INT NULL,
  `NegativeP4` INT NULL,
  `NegativeP5` INT NULL,
  `NegativeP6` INT NULL,
  `OpposingGoalkeeper` INT NULL,
  `ShotType` INT NULL,
  `NetArea` INT NULL,
  `RinkZone` INT NULL,
  `GameActionId` INT NULL,
  `ScoringDistance` DECIMAL(18,2) NULL,
  `NewScore` LONGTEXT NULL,
  `IsGameWinningGoal` INT NULL,
  `IsGameTieingGoal` INT NULL,
  `Period` INT NULL,
  `YoutubeURL` LONGTEXT NULL,
  PRIMARY KEY (`Id`),
  CONSTRAINT `FK_Goal_Person` FOREIGN KEY (`ScorerId`) REFERENCES `Person` (`Id`),
  CONSTRAINT `FK_Goal_Person1` FOREIGN KEY (`AssistId`) REFERENCES `Person` (`Id`),
  CONSTRAINT `FK_Goal_Person2` FOREIGN KEY (`Assist2Id`) REFERENCES `Person` (`Id`),
  CONSTRAINT `FK_Goal_Team` FOREIGN KEY (`TeamId`) REFERENCES `Team` (`Id`),
  CONSTRAINT `FK_Goal_Game` FOREIGN KEY (`GameId`) REFERENCES `Game` (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `GoalkeeperChange` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `GameId` INT NULL,
  `GametimeSek` INT NULL,
  `GoalkeeperHome` INT NULL,
  `GoalkeeperAway` INT NULL,
  `Action` LONGTEXT NULL,
  PRIMARY KEY (`Id`),
  CONSTRAINT `FK_GoalkeeperChange_Person` FOREIGN KEY (`GoalkeeperHome`) REFERENCES `Person` (`Id`),
  CONSTRAINT `FK_GoalkeeperChange_Person1` FOREIGN KEY (`GoalkeeperAway`) REFERENCES `Person` (`Id`),
  CONSTRAINT `FK_GoalkeeperChange_Game` FOREIGN KEY (`GameId`) REFERENCES `Game` (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `IgnoreStreamOverlayForGame` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `GameId` INT NULL,
  PRIMARY KEY (`Id`),
  CONSTRAINT `FK_IgnoreStreamOverlayForGame_Game` FOREIGN KEY (`GameId`) REFERENCES `Game` (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `LastMinuteRegistration` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `GameId` INT NULL,
  `QuickCode` LONGTEXT NULL,
  `IsHomeTeam` TINYINT(1) NULL,
  `CareerId` INT NULL,
  `LastUsageDate` DATETIME NULL,
  PRIMARY KEY (`Id`),
  CONSTRAINT `FK_LastMinuteRegistration_PlayerCareer` FOREIGN KEY (`CareerId`) REFERENCES `PlayerCareer` (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `League` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `myTeamGuid` CHAR(36) NULL,
  `Longname` LONGTEXT NULL,
  `IsDeleted` TINYINT(1) NOT NULL,
  `ParentLeague` INT NULL,
  `AccessPassword` LONGTEXT NULL,
  `MyTeamCompetitionId` INT NULL,
  `EgrepEventname` LONGTEXT NULL,
  `CalculationInfo` LONGTEXT NULL,
  `IsPelromexLeague` TINYINT(1) NOT NULL,
  `LeagueSettings` LONGTEXT NULL,
  `GPxxGUID` CHAR(36) NULL,
  `AdminLeagueSettings` LONGTEXT NULL,
  `CustomerUniqueLeagueCode` LONGTEXT NULL,
  `SuspensionPolicyPath` LONGTEXT NULL,
  `DordariaAuthToken` LONGTEXT NULL,
  PRIMARY KEY (`Id`),
  CONSTRAINT `FK_League_League2` FOREIGN KEY (`ParentLeague`) REFERENCES `League` (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `LineupStorage` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `GameId` INT NULL,
  `IsHome` TINYINT(1) NULL,
  `Timestamp` DATETIME NULL,
  `LineupData` LONGTEXT NULL,
  PRIMARY KEY (`Id`),
  CONSTRAINT `FK_LineupStorage_Game` FOREIGN KEY (`GameId`) REFERENCES `Game` (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `Location` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `Longname` LONGTEXT NULL,
  `Shortname` LONGTEXT NULL,
  `Address` LONGTEXT NULL,
  `LeagueId` INT NULL,
  PRIMARY KEY (`Id`),
  CONSTRAINT `FK_Location_League` FOREIGN KEY (`LeagueId`) REFERENCES `League` (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `LocationToHardware` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `LocationId` INT NULL,
  `HardwareId` INT NULL,
  `Comment` LONGTEXT NULL,
  `LastUpdate` DATETIME NULL,
  PRIMARY KEY (`Id`),
  CONSTRAINT `FK_LocationToHardware_Location` FOREIGN KEY (`LocationId`) REFERENCES `Location` (`Id`),
  CONSTRAINT `FK_LocationToHardware_OnSiteHardware` FOREIGN KEY (`HardwareId`) REFERENCES `OnSiteHardware` (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `Login` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `AccountId` INT NOT NULL,
  `Username` LONGTEXT NULL,
  `Passwort` LONGTEXT NULL,
  PRIMARY KEY (`Id`),
  CONSTRAINT `FK_Login_Account` FOREIGN KEY (`AccountId`) REFERENCES `Account` (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `OnSiteHardware` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `Guid` CHAR(36) NOT NULL,
  `HardwareType` LONGTEXT NULL,
  `Name` LONGTEXT NULL,
  `Manufacturer` LONGTEXT NULL,
  `Model` LONGTEXT NULL,
  `Value` LONGTEXT NULL,
  `JsonData` LONGTEXT NULL,
  PRIMARY KEY (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `Penalty` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `OffenderId` INT NULL,
  `GameId` INT NULL,
  `TeamId` INT NULL,
  `ServedBy` INT NULL,
  `GametimeSek` INT NULL,
  `PELROMEXCode` LONGTEXT NULL,
  `PenaltyLengthSeconds` INT NULL,
  `PenaltyCategory` LONGTEXT NULL,
  `BeginGametimeSek` INT NULL,
  `EndGametimeSek` INT NULL,
  `Minu` INT NULL,
  `Seku` INT NULL,
  `Period` INT NULL,
  `BeginMinu` INT NULL,
  `BeginSeku` INT NULL,
  `BeginPeriod` INT NULL,
  `EndMinu` INT NULL,
  `EndSeku` INT NULL,
  `EndPeriod` INT NULL,
  `IgnoreForRecurring` TINYINT(1) NOT NULL,
  `PELROMEXCodeReason` LONGTEXT NULL,
  PRIMARY KEY (`Id`),
  CONSTRAINT `FK_Penalty_Person` FOREIGN KEY (`OffenderId`) REFERENCES `Person` (`Id`),
  CONSTRAINT `FK_Penalty_Person1` FOREIGN KEY (`ServedBy`) REFERENCES `Person` (`Id`),
  CONSTRAINT `FK_Penalty_Team` FOREIGN KEY (`TeamId`) REFERENCES `Team` (`Id`),
  CONSTRAINT `FK_Penalty_Game` FOREIGN KEY (`GameId`) REFERENCES `Game` (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `PenaltyCode` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `PelromexCode` LONGTEXT NULL,
  `LongDescriptionEN` LONGTEXT NULL,
  `SytavioCategory` LONGTEXT NULL,
  PRIMARY KEY (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `PenaltyRuleset` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `RulesetName` LONGTEXT NULL,
  `MinorSeconds` INT NULL,
  `MajorSeconds` INT NULL,
  `MisconductSeconds` INT NULL,
  `GameMisconductSeconds` INT NULL,
  `MatchPenaltySeconds` INT NULL,
  `GPxxGUID` CHAR(36) NULL,
  PRIMARY KEY (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `Permalink` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `DivisionId` INT NULL,
  `Value` LONGTEXT NULL,
  `InternalCode` INT NULL,
  `InternalDivisionIds` LONGTEXT NULL,
  PRIMARY KEY (`Id`),
  CONSTRAINT `FK_Permalink_Division` FOREIGN KEY (`DivisionId`) REFERENCES `Division` (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `Permission` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `AccountId` INT NULL,
  `ForeignKeyId` INT NULL,
  `ForeignKeyType` LONGTEXT NULL,
  `Permissions` LONGTEXT NULL,
  PRIMARY KEY (`Id`),
  CONSTRAINT `FK_Permission_Account` FOREIGN KEY (`AccountId`) REFERENCES `Account` (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `Person` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `TaldaniaGuid` CHAR(36) NULL,
  `LastName` LONGTEXT NULL,
  `FirstName` LONGTEXT NULL,
  `AcademicTitle` LONGTEXT NULL,
  `DisplayName` LONGTEXT NULL,
  `BirthDate` DATETIME NULL,
  `Geschlecht` INT NULL,
  `Address` LONGTEXT NULL,
  `IsDeleted` TINYINT(1) NOT NULL,
  `MyTeamPersonId` INT NULL,
  `CustomerId` INT NULL,
  `CustomInformation` LONGTEXT NULL,
  `GPxxGUID` CHAR(36) NULL,
  `MediaLastName` LONGTEXT NULL,
  `MediaFirstName` LONGTEXT NULL,
  `MiddleName` LONGTEXT NULL,
  PRIMARY KEY (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `Player` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `TaldaniaGuid` CHAR(36) NULL,
  `PersonId` INT NOT NULL,
  `LeagueId` INT NOT NULL,
  `Nickname` LONGTEXT NULL,
  `Weight` INT NULL,
  `Height` INT NULL,
  `ShootsCatches` INT NULL,
  `PassNr` LONGTEXT NULL,
  `PassTyp` LONGTEXT NULL,
  `Pass2Nr` LONGTEXT NULL,
  `RegisterDate` DATETIME NULL,
  `IsDeleted` TINYINT(1) NOT NULL,
  `GPxxGUID` CHAR(36) NULL,
  PRIMARY KEY (`Id`),
  CONSTRAINT `FK_Player_Person` FOREIGN KEY (`PersonId`) REFERENCES `Person` (`Id`),
  CONSTRAINT `FK_Player_League` FOREIGN KEY (`LeagueId`) REFERENCES `League` (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `PlayerCareer` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `PlayerId` INT NOT NULL,
  `TeamId` INT NOT NULL,
  `DivisionId` INT NOT NULL,
  `Von` DATETIME NOT NULL,
  `Bis` DATETIME NOT NULL,
  `PositionId` INT NULL,
  `JerseyNr` INT NULL,
  `Jersey2Nr` INT NULL,
  `Captain` LONGTEXT NULL,
  `Line` LONGTEXT NULL,
  `Nation` LONGTEXT NULL,
  `Nation2` LONGTEXT NULL,
  `CareerTypeId` INT NULL,
  `FederationPoints` DECIMAL(18,2) NULL,
  `IsDecativated` TINYINT(1) NULL,
  `PictureShortGuid` LONGTEXT NULL,
  `CountsAsNativePlayer` TINYINT(1) NULL,
  `AdditionalInformation` LONGTEXT NULL,
  `GPxxGUID` CHAR(36) NULL,
  PRIMARY KEY (`Id`),
  CONSTRAINT `FK_PlayerCareer_Division` FOREIGN KEY (`DivisionId`) REFERENCES `Division` (`Id`),
  CONSTRAINT `FK_PlayerCareer_Player` FOREIGN KEY (`PlayerId`) REFERENCES `Player` (`Id`),
  CONSTRAINT `FK_PlayerCareer_Team` FOREIGN KEY (`TeamId`) REFERENCES `Team` (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `PlayerStatistik` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `StatistikId` INT NOT NULL,
  `PlayerId` INT NOT NULL,
  `Stats` LONGTEXT NULL,
  PRIMARY KEY (`Id`),
  CONSTRAINT `FK_PlayerStatistik_Player` FOREIGN KEY (`PlayerId`) REFERENCES `Player` (`Id`),
  CONSTRAINT `FK_PlayerStatistik_Statistik` FOREIGN KEY (`StatistikId`) REFERENCES `Statistik` (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `PlayerToGameAssignment` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `PersonId` INT NULL,
  `GameId` INT NULL,
  `TeamId` INT NULL,
  `LineupData` LONGTEXT NULL,
  `CreatedAt` DATETIME NULL,
  `CreatedBy` INT NULL,
  `ModifiedAt` DATETIME NULL,
  `ModifiedBy` INT NULL,
  `RefereeCheckAt` DATETIME NULL,
  `RefereeCheckBy` INT NULL,
  `IsConfirmed` TINYINT(1) NOT NULL,
  `LineupRole` LONGTEXT NULL,
  PRIMARY KEY (`Id`),
  CONSTRAINT `FK_PlayerToGameAssignment_Account` FOREIGN KEY (`CreatedBy`) REFERENCES `Account` (`Id`),
  CONSTRAINT `FK_PlayerToGameAssignment_Account1` FOREIGN KEY (`ModifiedBy`) REFERENCES `Account` (`Id`),
  CONSTRAINT `FK_PlayerToGameAssignment_Account2` FOREIGN KEY (`RefereeCheckBy`) REFERENCES `Account` (`Id`),
  CONSTRAINT `FK_PlayerToGameAssignment_Game` FOREIGN KEY (`GameId`) REFERENCES `Game` (`Id`),
  CONSTRAINT `FK_PlayerToGameAssignment_Person` FOREIGN KEY (`PersonId`) REFERENCES `Person` (`Id`),
  CONSTRAINT `FK_PlayerToGameAssignment_Team` FOREIGN KEY (`TeamId`) REFERENCES `Team` (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `PlayerTrophy` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `Name` LONGTEXT NULL,
  PRIMARY KEY (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `RecurringPenaltyEntry` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `PersonId` INT NULL,
  `DivisionId` INT NULL,
  `GameId` INT NULL,
  `PenaltyId` INT NULL,
  `LastModified` DATETIME NULL,
  `JsonData` LONGTEXT NULL,
  PRIMARY KEY (`Id`),
  CONSTRAINT `FK_RecurringPenaltyEntry_Division` FOREIGN KEY (`DivisionId`) REFERENCES `Division` (`Id`),
  CONSTRAINT `FK_RecurringPenaltyEntry_Game` FOREIGN KEY (`GameId`) REFERENCES `Game` (`Id`),
  CONSTRAINT `FK_RecurringPenaltyEntry_Penalty` FOREIGN KEY (`PenaltyId`) REFERENCES `Penalty` (`Id`),
  CONSTRAINT `FK_RecurringPenaltyEntry_Person` FOREIGN KEY (`PersonId`) REFERENCES `Person` (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `ResetPasswordRequest` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `EMail` LONGTEXT NULL,
  `RequestValidUntil` DATETIME NULL,
  `Status` INT NULL,
  `ValidityToken` CHAR(36) NULL,
  PRIMARY KEY (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `SignedSupplementaryReports` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `ReportJson` LONGTEXT NULL,
  `GameId` INT NULL,
  `Version` INT NULL,
  PRIMARY KEY (`Id`),
  CONSTRAINT `FK_SignedSupplementaryReports_Game` FOREIGN KEY (`GameId`) REFERENCES `Game` (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `SpecialPlayingPermission` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `CareerId` INT NULL,
  `TargetType` LONGTEXT NULL,
  `TargetId` INT NULL,
  `Rulename` LONGTEXT NULL,
  `LastModifiedAt` DATETIME NULL,
  `LastModifiedBy` INT NULL,
  `LeagueId` INT NULL,
  PRIMARY KEY (`Id`),
  CONSTRAINT `FK_SpecialPlayingPermission_Account` FOREIGN KEY (`LastModifiedBy`) REFERENCES `Account` (`Id`),
  CONSTRAINT `FK_SpecialPlayingPermission_Person` FOREIGN KEY (`TargetId`) REFERENCES `Person` (`Id`),
  CONSTRAINT `FK_SpecialPlayingPermission_League` FOREIGN KEY (`LeagueId`) REFERENCES `League` (`Id`),
  CONSTRAINT `FK_SpecialPlayingPermission_PlayerCareer` FOREIGN KEY (`CareerId`) REFERENCES `PlayerCareer` (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `Statistik` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `LeagueId` INT NOT NULL,
  `StatName` LONGTEXT NULL,
  `StatType` INT NULL,
  `LastCalcDate` DATETIME NULL,
  `DivisionId` INT NULL,
  `CalcDivisionFromDate` DATETIME NULL,
  `CalcDivisionToDate` DATETIME NULL,
  `IncludeLiveGames` TINYINT(1) NULL,
  `PublishLevel` INT NULL,
  PRIMARY KEY (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `StatsLineGoalkeeper` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `PersonId` INT NULL,
  `DivisionId` INT NULL,
  `OfficialState` INT NULL,
  `GamesPlayed` INT NULL,
  `GamesPlayedIn` INT NULL,
  `GameStarted` INT NULL,
  `GameWins` INT NULL,
  `GameWinsOvertime` INT NULL,
  `GameTies` INT NULL,
  `GamesLostOvertime` INT NULL,
  `GamesLost` INT NULL,
  `ShotsAgainst` INT NULL,
  `GoalsAgainst` INT NULL,
  `ShutOuts` INT NULL,
  `GoalAgainstAverage` DECIMAL(18,2) NULL,
  `PenaltyShotsInGameSaved` INT NULL,
  `PenaltyShotsInGameTotal` INT NULL,
  `PenaltyShotsShootoutSaved` INT NULL,
  `PenaltyShotsShootoutTotal` INT NULL,
  `GoalsScored` INT NULL,
  `Assists` INT NULL,
  `PenaltySeconds` INT NULL,
  `PlayingTime` INT NULL,
  PRIMARY KEY (`Id`),
  CONSTRAINT `FK_StatsLineGoalkeeper_Person` FOREIGN KEY (`PersonId`) REFERENCES `Person` (`Id`),
  CONSTRAINT `FK_StatsLineGoalkeeper_Division` FOREIGN KEY (`DivisionId`) REFERENCES `Division` (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `StatsLineGoalkeeperPerTeam` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `PersonId` INT NULL,
  `DivisionId` INT NULL,
  `TeamId` INT NULL,
  `OfficialState` INT NULL,
  `GamesPlayed` INT NULL,
  `GamesPlayedIn` INT NULL,
  `GameStarted` INT NULL,
  `GameWins` INT NULL,
  `GameWinsOvertime` INT NULL,
  `GameTies` INT NULL,
  `GamesLostOvertime` INT NULL,
  `GamesLost` INT NULL,
  `ShotsAgainst` INT NULL,
  `GoalsAgainst` INT NULL,
  `ShutOuts` INT NULL,
  `GoalAgainstAverage` DECIMAL(18,2) NULL,
  `PenaltyShotsInGameSaved` INT NULL,
  `PenaltyShotsInGameTotal` INT NULL,
  `PenaltyShotsShootoutSaved` INT NULL,
  `PenaltyShotsShootoutTotal` INT NULL,
  `GoalsScored` INT NULL,
  `Assists` INT NULL,
  `PenaltySeconds` INT NULL,
  `PlayingTime` INT NULL,
  PRIMARY KEY (`Id`),
  CONSTRAINT `FK_StatsLineGoalkeeperPerTeam_Division` FOREIGN KEY (`DivisionId`) REFERENCES `Division` (`Id`),
  CONSTRAINT `FK_StatsLineGoalkeeperPerTeam_Person` FOREIGN KEY (`PersonId`) REFERENCES `Person` (`Id`),
  CONSTRAINT `FK_StatsLineGoalkeeperPerTeam_Team` FOREIGN KEY (`TeamId`) REFERENCES `Team` (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `StatsLineSkater` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `PersonId` INT NULL,
  `DivisionId` INT NULL,
  `OfficialState` INT NULL,
  `GamesPlayed` INT NULL,
  `GoalsScored` INT NULL,
  `Assists` INT NULL,
  `Points` INT NULL,
  `PlusMinus` INT NULL,
  `PowerplayGoals` INT NULL,
  `ShorthandedGoals` INT NULL,
  `GameWinningGoals` INT NULL,
  `GameTyingGoals` INT NULL,
  `PenaltySeconds` INT NULL,
  `PenaltyMinor` INT NULL,
  `PenaltyMajor` INT NULL,
  `PenaltyMisconduct` INT NULL,
  `PenaltyGameMisconduct` INT NULL,
  `PenaltyMatchPenalty` INT NULL,
  `ShotsOnGoal` INT NULL,
  `ShotsBlocked` INT NULL,
  `GameWins` INT NULL,
  `GameWinsOvertime` INT NULL,
  `GameTies` INT NULL,
  `GamesLostOvertime` INT NULL,
  `GamesLost` INT NULL,
  `FaceoffWins` INT NULL,
  `FaceoffTotal` INT NULL,
  `PenaltyShotsInGameScored` INT NULL,
  `PenaltyShotsInGameTotal` INT NULL,
  `PenaltyShotsShootoutScored` INT NULL,
  `PenaltyShotsShootoutTotal` INT NULL,
  `PowerplayAssists` INT NULL,
  `ShorthandedAssists` INT NULL,
  PRIMARY KEY (`Id`),
  CONSTRAINT `FK_StatsLineSkater_Person` FOREIGN KEY (`PersonId`) REFERENCES `Person` (`Id`),
  CONSTRAINT `FK_StatsLineSkater_Division` FOREIGN KEY (`DivisionId`) REFERENCES `Division` (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `StatsLineSkaterPerTeam` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `PersonId` INT NULL,
  `DivisionId` INT NULL,
  `TeamId` INT NULL,
  `OfficialState` INT NULL,
  `GamesPlayed` INT NULL,
  `GoalsScored` INT NULL,
  `Assists` INT NULL,
  `Points` INT NULL,
  `PlusMinus` INT NULL,
  `PowerplayGoals` INT NULL,
  `ShorthandedGoals` INT NULL,
  `PowerplayAssists` INT NULL,
  `ShorthandedAssists` INT NULL,
  `GameWinningGoals` INT NULL,
  `GameTyingGoals` INT NULL,
  `PenaltySeconds` INT NULL,
  `PenaltyMinor` INT NULL,
  `PenaltyMajor` INT NULL,
  `PenaltyMisconduct` INT NULL,
  `PenaltyGameMisconduct` INT NULL,
  `PenaltyMatchPenalty` INT NULL,
  `ShotsOnGoal` INT NULL,
  `ShotsBlocked` INT NULL,
  `GameWins` INT NULL,
  `GameWinsOvertime` INT NULL,
  `GameTies` INT NULL,
  `GamesLostOvertime` INT NULL,
  `GamesLost` INT NULL,
  `FaceoffWins` INT NULL,
  `FaceoffTotal` INT NULL,
  `PenaltyShotsInGameScored` INT NULL,
  `PenaltyShotsInGameTotal` INT NULL,
  `PenaltyShotsShootoutScored` INT NULL,
  `PenaltyShotsShootoutTotal` INT NULL,
  PRIMARY KEY (`Id`),
  CONSTRAINT `FK_StatsLineSkaterPerTeam_Division` FOREIGN KEY (`DivisionId`) REFERENCES `Division` (`Id`),
  CONSTRAINT `FK_StatsLineSkaterPerTeam_Person` FOREIGN KEY (`PersonId`) REFERENCES `Person` (`Id`),
  CONSTRAINT `FK_StatsLineSkaterPerTeam_Team` FOREIGN KEY (`TeamId`) REFERENCES `Team` (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `StatsLineTeam` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `DivisionId` INT NULL,
  `TeamId` INT NULL,
  `OfficialState` INT NULL,
  `GamesPlayed` INT NULL,
  `GameWins` INT NULL,
  `GameWinsOvertime` INT NULL,
  `GameWinsShootout` INT NULL,
  `GameTies` INT NULL,
  `GamesLostOvertime` INT NULL,
  `GamesLostShootout` INT NULL,
  `GamesLost` INT NULL,
  `GoalsFor` INT NULL,
  `GoalsAgainst` INT NULL,
  `WinPercentage` DECIMAL(18,2) NULL,
  `ShutOutsFor` INT NULL,
  `ShutOutsAgainst` INT NULL,
  `ScoredFirstGoalPercentage` DECIMAL(18,2) NULL,
  `WonAfterTrailing` INT NULL,
  `LostAfterLeading` INT NULL,
  `WonAfterLeadingAfterPeriodOne` INT NULL,
  `WonAfterLeadingAfterPeriodTwo` INT NULL,
  `PowerplaySuccesses` INT NULL,
  `PowerplayTotal` INT NULL,
  `TimeOnPowerplay` INT NULL,
  `PenaltykillSuccesses` INT NULL,
  `PenaltykillTotal` INT NULL,
  `TimeOnPenaltykill` INT NULL,
  `PowerplayGoalsAgainst` INT NULL,
  `ShortHandedGoalsFor` INT NULL,
  `ShortHandedGoalsAgainst` INT NULL,
  `ShotsOnGoal` INT NULL,
  `ShotsAgainst` INT NULL,
  `PenaltySeconds` INT NULL,
  `PenaltyMinor` INT NULL,
  `PenaltyMajor` INT NULL,
  `PenaltyMisconduct` INT NULL,
  `PenaltyGameMisconduct` INT NULL,
  `PenaltyMatchPenalty` INT NULL,
  `TimeLeading` INT NULL,
  `TimeTied` INT NULL,
  `TimeTrailing` INT NULL,
  `WinningStreak` INT NULL,
  `UnbeatenStreak` INT NULL,
  `NotVictoriousStreak` INT NULL,
  `LosingStreak` INT NULL,
  `OvertimeStreak` INT NULL,
  `PointPercentage` DECIMAL(18,2) NULL,
  `FiveOnFiveStrengthGoalsFor` INT NULL,
  `FiveOnFiveStrengthGoalsAgainst` INT NULL,
  `GamesWonWhileOutshootingOpponent` INT NULL,
  `LastFiveGames` LONGTEXT NULL,
  `LastTenGames` LONGTEXT NULL,
  `FaceoffsWonTotal` INT NULL,
  `FaceoffsLostTotal` INT NULL,
  `FaceoffsWonDefensiveZone` INT NULL,
  `FaceoffsLostDefensiveZone` INT NULL,
  `FaceoffsWonNeutralZone` INT NULL,
  `FaceoffsLostNeutralZone` INT NULL,
  `FaceoffsWonOffensiveZone` INT NULL,
  `FaceoffsLostOffensiveZone` INT NULL,
  `GameStrengthEvenTime` INT NULL,
  `GameStrengthPlusOneTime` INT NULL,
  `GameStrengthPlusTwoTime` INT NULL,
  `GameStrengthMinusOneTime` INT NULL,
  `GameStrengthMinusTwoTime` INT NULL,
  PRIMARY KEY (`Id`),
  CONSTRAINT `FK_StatsLineTeam_Division` FOREIGN KEY (`DivisionId`) REFERENCES `Division` (`Id`),
  CONSTRAINT `FK_StatsLineTeam_Team` FOREIGN KEY (`TeamId`) REFERENCES `Team` (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `Streak` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `PersonId` INT NULL,
  `TeamId` INT NULL,
  `DivisionId` INT NULL,
  `StreakType` LONGTEXT NULL,
  `StreakFromDate` DATETIME NOT NULL,
  `StreakUntilDate` DATETIME NULL,
  PRIMARY KEY (`Id`),
  CONSTRAINT `FK_Streak_Division` FOREIGN KEY (`DivisionId`) REFERENCES `Division` (`Id`),
  CONSTRAINT `FK_Streak_Person` FOREIGN KEY (`PersonId`) REFERENCES `Person` (`Id`),
  CONSTRAINT `FK_Streak_Team` FOREIGN KEY (`TeamId`) REFERENCES `Team` (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `StreakGame` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `StreakId` INT NULL,
  `GameId` INT NULL,
  `Successes` INT NOT NULL,
  PRIMARY KEY (`Id`),
  CONSTRAINT `FK_StreakGame_Game` FOREIGN KEY (`GameId`) REFERENCES `Game` (`Id`),
  CONSTRAINT `FK_StreakGame_Streak` FOREIGN KEY (`StreakId`) REFERENCES `Streak` (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `StreamableOverlayLeague` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `LeagueId` INT NULL,
  PRIMARY KEY (`Id`),
  CONSTRAINT `FK_StreamableOverlayLeague_League` FOREIGN KEY (`LeagueId`) REFERENCES `League` (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `Suspension` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `PlayerCareerId` INT NULL,
  `SuspensionType` INT NULL,
  `DateFrom` DATETIME NULL,
  `DateUntil` DATETIME NULL,
  `NumberOfGamesSuspended` INT NULL,
  `NumberOfGamesOnProbation` INT NULL,
  `SuspensionDate` DATETIME NULL,
  `SuspensionReason` LONGTEXT NULL,
  `PenaltyFee` INT NULL,
  `GameId` INT NULL,
  `DivisionId` INT NULL,
  `IsActive` TINYINT(1) NULL,
  `LastModifiedBy` INT NULL,
  `LastModifiedDate` DATETIME NULL,
  `NumberOfGamesServed` INT NULL,
  `CreatedBy` INT NULL,
  `CreatedAt` DATETIME NULL,
  `SuspensionPenaltyOrigin` LONGTEXT NULL,
  PRIMARY KEY (`Id`),
  CONSTRAINT `FK_Suspension_Account` FOREIGN KEY (`LastModifiedBy`) REFERENCES `Account` (`Id`),
  CONSTRAINT `FK_Suspension_Division` FOREIGN KEY (`DivisionId`) REFERENCES `Division` (`Id`),
  CONSTRAINT `FK_Suspension_PlayerCareer` FOREIGN KEY (`PlayerCareerId`) REFERENCES `PlayerCareer` (`Id`),
  CONSTRAINT `FK_Suspension_Game` FOREIGN KEY (`GameId`) REFERENCES `Game` (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `SuspensionLinkedLeague` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `SuspensionLeagueId` INT NULL,
  `AffectedLeagueId` INT NULL,
  `LastUpdatedAt` DATETIME NULL,
  `LastUpdatedBy` INT NULL,
  `LinkType` LONGTEXT NULL,
  PRIMARY KEY (`Id`),
  CONSTRAINT `FK_SuspensionLinkedLeague_League` FOREIGN KEY (`SuspensionLeagueId`) REFERENCES `League` (`Id`),
  CONSTRAINT `FK_SuspensionLinkedLeague_League1` FOREIGN KEY (`AffectedLeagueId`) REFERENCES `League` (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `SuspensionLog` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `SuspensionId` INT NULL,
  `CreatedAt` DATETIME NULL,
  `Action` INT NULL,
  `ActionDetails` LONGTEXT NULL,
  `CreatedBy` INT NULL,
  PRIMARY KEY (`Id`),
  CONSTRAINT `FK_SuspensionLog_Suspension` FOREIGN KEY (`SuspensionId`) REFERENCES `Suspension` (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `Tabelle` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `DivisionId` INT NOT NULL,
  `Spieltag` INT NULL,
  `Runde` INT NULL,
  `Datum` DATETIME NULL,
  `Bezeichnung` LONGTEXT NULL,
  `ShowBonusPoints` TINYINT(1) NULL,
  `IsLive` TINYINT(1) NOT NULL,
  `LastUpdate` DATETIME NULL,
  `Status` INT NULL,
  PRIMARY KEY (`Id`),
  CONSTRAINT `FK_Tabelle_Division` FOREIGN KEY (`DivisionId`) REFERENCES `Division` (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `TabellenZeile` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `TabelleId` INT NOT NULL,
  `GamesPlayed` INT NOT NULL,
  `Wins` INT NOT NULL,
  `Ties` INT NOT NULL,
  `Losses` INT NOT NULL,
  `OvertimeWins` INT NOT NULL,
  `OvertimeLosses` INT NOT NULL,
  `ShootoutWins` INT NOT NULL,
  `ShootoutLosses` INT NOT NULL,
  `GoalsFor` INT NOT NULL,
  `GoalsAgainst` INT NOT NULL,
  `PointsTotal` INT NOT NULL,
  `PointsFromGames` INT NOT NULL,
  `BonusPoints` INT NOT NULL,
  `PointsModifier` INT NOT NULL,
  `GoalsForModifier` INT NOT NULL,
  `GoalsAgainstModifier` INT NOT NULL,
  `StreakType` INT NULL,
  `StreakLength` INT NOT NULL,
  `Last5` LONGTEXT NULL,
  `Last10` LONGTEXT NULL,
  `Rankchange` INT NOT NULL,
  `Rank` INT NOT NULL,
  `SubTabelleId` INT NULL,
  `TeamId` INT NULL,
  `IsLive` TINYINT(1) NOT NULL,
  `SubRank` INT NULL,
  `DisplayTableRank` LONGTEXT NULL,
  `ForfeitedGames` INT NOT NULL,
  PRIMARY KEY (`Id`),
  CONSTRAINT `FK_TabellenZeile_SubTabelle` FOREIGN KEY (`SubTabelleId`) REFERENCES `Tabelle` (`Id`),
  CONSTRAINT `FK_TabellenZeile_Tabelle` FOREIGN KEY (`TabelleId`) REFERENCES `Tabelle` (`Id`),
  CONSTRAINT `FK_TabellenZeile_Team` FOREIGN KEY (`TeamId`) REFERENCES `Team` (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `TableSortRuleset` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `Description` LONGTEXT NULL,
  `GPxxGUID` CHAR(36) NULL,
  PRIMARY KEY (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `Team` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `LeagueId` INT NOT NULL,
  `Longname` LONGTEXT NULL,
  `Shortname` LONGTEXT NULL,
  `IsGhost` TINYINT(1) NOT NULL,
  `LocationId` INT NULL,
  `IsDeleted` TINYINT(1) NOT NULL,
  `TeamInformation` LONGTEXT NULL,
  `MyTeamGroupId` INT NULL,
  `Suffixname` LONGTEXT NULL,
  `EgrepPassword` LONGTEXT NULL,
  `GPxxGUID` CHAR(36) NULL,
  `AdditionalTeamData` LONGTEXT NULL,
  `CustomerUniqueTeamCode` LONGTEXT NULL,
  `CustomerUniqueClubCode` LONGTEXT NULL,
  PRIMARY KEY (`Id`),
  CONSTRAINT `FK_Team_Location` FOREIGN KEY (`LocationId`) REFERENCES `Location` (`Id`),
  CONSTRAINT `FK_Team_League` FOREIGN KEY (`LeagueId`) REFERENCES `League` (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `TeamAutoReplacement` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `SourceDivisionId` INT NULL,
  `SourceRank` INT NULL,
  `DestinationDivisionId` INT NULL,
  `DestinationTeamId` INT NULL,
  PRIMARY KEY (`Id`),
  CONSTRAINT `FK_TeamAutoReplacement_Division` FOREIGN KEY (`SourceDivisionId`) REFERENCES `Division` (`Id`),
  CONSTRAINT `FK_TeamAutoReplacement_Division1` FOREIGN KEY (`DestinationDivisionId`) REFERENCES `Division` (`Id`),
  CONSTRAINT `FK_TeamAutoReplacement_Team` FOREIGN KEY (`DestinationTeamId`) REFERENCES `Team` (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `TeamName` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `TeamId` INT NOT NULL,
  `Von` DATETIME NULL,
  `Longname` LONGTEXT NULL,
  `Shortname` LONGTEXT NULL,
  `DisplayLongname` LONGTEXT NULL,
  `DisplayShortname` LONGTEXT NULL,
  `PrimaryColor` LONGTEXT NULL,
  `SecondaryColor` LONGTEXT NULL,
  `Address` LONGTEXT NULL,
  `LocationId` INT NULL,
  `Language` LONGTEXT NULL,
  PRIMARY KEY (`Id`),
  CONSTRAINT `FK_TeamName_Location` FOREIGN KEY (`LocationId`) REFERENCES `Location` (`Id`),
  CONSTRAINT `FK_TeamName_Team` FOREIGN KEY (`TeamId`) REFERENCES `Team` (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `TeamOfficialCareer` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `PersonId` INT NULL,
  `TeamId` INT NULL,
  `Von` DATETIME NULL,
  `Bis` DATETIME NULL,
  `AdditionalData` LONGTEXT NULL,
  `TeamOfficialId` INT NULL,
  PRIMARY KEY (`Id`),
  CONSTRAINT `FK_TeamOfficialCareer_Person` FOREIGN KEY (`PersonId`) REFERENCES `Person` (`Id`),
  CONSTRAINT `FK_TeamOfficialCareer_Team` FOREIGN KEY (`TeamId`) REFERENCES `Team` (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `TeamRoster` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `TeamId` INT NULL,
  `GameId` INT NULL,
  `Name` LONGTEXT NULL,
  `LastModified` DATETIME NULL,
  `LastModifiedBy` LONGTEXT NULL,
  PRIMARY KEY (`Id`),
  CONSTRAINT `FK_TeamRoster_Team` FOREIGN KEY (`TeamId`) REFERENCES `Team` (`Id`),
  CONSTRAINT `FK_TeamRoster_Game` FOREIGN KEY (`GameId`) REFERENCES `Game` (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `TeamRosterEntry` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `TeamRosterId` INT NULL,
  `PersonId` INT NULL,
  `PositionId` INT NULL,
  `JerseyNr` INT NULL,
  `Jersey2Nr` INT NULL,
  `Captain` LONGTEXT NULL,
  `Line` LONGTEXT NULL,
  PRIMARY KEY (`Id`),
  CONSTRAINT `FK_TeamRosterEntry_Person` FOREIGN KEY (`PersonId`) REFERENCES `Person` (`Id`),
  CONSTRAINT `FK_TeamRosterEntry_TeamRoster` FOREIGN KEY (`TeamRosterId`) REFERENCES `TeamRoster` (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `TeamStatistik` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `StatistikId` INT NOT NULL,
  `TeamId` INT NOT NULL,
  `Stats` LONGTEXT NULL,
  PRIMARY KEY (`Id`),
  CONSTRAINT `FK_TeamStatistik_Statistik` FOREIGN KEY (`StatistikId`) REFERENCES `Statistik` (`Id`),
  CONSTRAINT `FK_TeamStatistik_Team` FOREIGN KEY (`TeamId`) REFERENCES `Team` (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `TeamToDivision` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `TeamId` INT NOT NULL,
  `DivisionId` INT NOT NULL,
  `Bonuspunkte` INT NOT NULL,
  `PointsModifier` INT NOT NULL,
  `GoalsForModifier` INT NOT NULL,
  `GoalsAgainstModifier` INT NOT NULL,
  `EncounterTeamStatus` INT NOT NULL,
  `GamesWon` INT NOT NULL,
  PRIMARY KEY (`Id`),
  CONSTRAINT `FK_TeamToDivision_Team` FOREIGN KEY (`TeamId`) REFERENCES `Team` (`Id`),
  CONSTRAINT `FK_TeamToDivision_Division` FOREIGN KEY (`DivisionId`) REFERENCES `Division` (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `TeamTrophy` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `Name` LONGTEXT NULL,
  PRIMARY KEY (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `TrophyToPlayer` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `PlayerId` INT NOT NULL,
  `PlayerTrophyId` INT NOT NULL,
  `DivisionId` INT NULL,
  `GameId` INT NULL,
  `Von` DATETIME NULL,
  `Bis` DATETIME NULL,
  `Kommentar` LONGTEXT NULL,
  `DisplayName` LONGTEXT NULL,
  PRIMARY KEY (`Id`),
  CONSTRAINT `FK_TrophyToPlayer_Player` FOREIGN KEY (`PlayerId`) REFERENCES `Player` (`Id`),
  CONSTRAINT `FK_TrophyToPlayer_PlayerTrophy` FOREIGN KEY (`PlayerTrophyId`) REFERENCES `PlayerTrophy` (`Id`),
  CONSTRAINT `FK_TrophyToPlayer_Division` FOREIGN KEY (`DivisionId`) REFERENCES `Division` (`Id`),
  CONSTRAINT `FK_TrophyToPlayer_Game` FOREIGN KEY (`GameId`) REFERENCES `Game` (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `TrophyToTeam` (
  `Id` INT NOT NULL AUTO_INCREMENT,
  `TeamId` INT NOT NULL,
  `TeamTrophyId` INT NOT NULL,
  `DivisionId` INT NULL,
  `GameId` INT NULL,
  `Von` DATETIME NULL,
  `Bis` DATETIME NULL,
  `Kommentar` LONGTEXT NULL,
  `DisplayName` LONGTEXT NULL,
  PRIMARY KEY (`Id`),
  CONSTRAINT `FK_TrophyToTeam_Team` FOREIGN KEY (`TeamId`) REFERENCES `Team` (`Id`),
  CONSTRAINT `FK_TrophyToTeam_TeamTrophy` FOREIGN KEY (`TeamTrophyId`) REFERENCES `TeamTrophy` (`Id`),
  CONSTRAINT `FK_TrophyToTeam_Division` FOREIGN KEY (`DivisionId`) REFERENCES `Division` (`Id`),
  CONSTRAINT `FK_TrophyToTeam_Game` FOREIGN KEY (`GameId`) REFERENCES `Game` (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `SuspensionGame` (
  `SuspensionId` INT NOT NULL,
  `GameId` INT NOT NULL,
  PRIMARY KEY (`SuspensionId`, `GameId`),
  CONSTRAINT `FK_SuspensionGame_Suspension` FOREIGN KEY (`SuspensionId`) REFERENCES `Suspension` (`Id`),
  CONSTRAINT `FK_SuspensionGame_Game` FOREIGN KEY (`GameId`) REFERENCES `Game` (`Id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

SET FOREIGN_KEY_CHECKS = 1;
