/*
 * Converts an in-memory game report into the LOSwebservice object graph of the same shape, one
 * property at a time. The public extension method walks the report and, for each nested object or
 * list element, calls a private ToLos overload that the compiler picks from the argument's static
 * type. Every list is projected with Select and materialized with ToList, so the result holds new
 * lists built at call time. Most fields pass through unchanged. The ones that differ turn nullable
 * values into 0 or a default date, a bool into 1 or 0 and a team id into a string, take two jersey
 * numbers from differently named sources, and put a goalkeeper-change time through an int cast.
 * The class holds no fields, so calls share no state.
 */
using System.Linq;


namespace e_grep.Gamereport
{
    /// <summary>
    /// Static and field-free, so each call depends only on its argument. Every overload except the
    /// entry point is private, so callers can convert a whole report but not a single goal or
    /// player on its own.
    /// </summary>
    public static class LosConverter
    {
        /// <summary>
        /// Entry point, usable as report.ToLos(). Precondition: source and every nested object and
        /// list it reads must be non-null. A null list makes Select throw ArgumentNullException,
        /// and a null nested object makes its overload throw NullReferenceException on the first
        /// member read. Empty lists are fine and yield empty result lists. All overloads share one
        /// name, so a new nested type needs a new private ToLos with exactly that parameter type.
        /// </summary>
        public static LOSwebservice.CompleteGameReport ToLos(this e_grep.Gamereport.CompleteGameReport source)
        {
            // Properties are assigned in the written order after construction, so gamedata is
            // converted first and a failure anywhere abandons the whole result. Each ToList runs
            // its projection immediately, and the result lists keep the source order. Later edits
            // to the source lists do not change their counts or order. playersAway and playersHome
            // both go through the same player overload, so the side shows only in which list an
            // entry sits and in the entry's own isHomeTeam value.
            return new LOSwebservice.CompleteGameReport()
            {
                gamedata = ToLos(source.gamedata),
                actions = source.actions.Select(a => ToLos(a)).ToList(),
                AwayTeam = ToLos(source.AwayTeam),
                HomeTeam = ToLos(source.HomeTeam),
                gameOfficials = source.gameOfficials.Select(go => ToLos(go)).ToList(),
                playersAway = source.playersAway.Select(p => ToLos(p)).ToList(),
                playersHome = source.playersHome.Select(p => ToLos(p)).ToList(),
                gameWinningShots = source.gameWinningShots.Select(p => ToLos(p)).ToList(),
                gkChanges = source.gkChanges.Select(gk => ToLos(gk)).ToList(),
                goals = source.goals.Select(goal => ToLos(goal)).ToList(),
                penalties = source.penalties.Select(penalty => ToLos(penalty)).ToList(),
                puckPositions = source.puckPositions.Select(pp => ToLos(pp)).ToList(),
                signature = ToLos(source.signature),
                ThreeStars = ToLos(source.ThreeStars),
            };
        }

        /// <summary>
        /// Copies one game-winning shot entry field by field without conversion. gwsShotOrder is
        /// carried as a value and is not used for sorting, so the result list keeps the source list
        /// order.
        /// </summary>
        private static LOSwebservice.clsGameWinningShot ToLos(e_grep.Gamereport.clsGameWinningShot p)
        {
            // Property names match on both sides, so each assignment is a direct copy and compiles
            // only while the source type stays assignable to the target property.
            return new LOSwebservice.clsGameWinningShot()
            {
                goalie = p.goalie,
                gwsShotOrder = p.gwsShotOrder,
                hasScored = p.hasScored,
                id = p.id,
                isHomeTeam = p.isHomeTeam,
                player = p.player,
            };
        }
        /// <summary>
        /// Converts the single three-stars block of a report. It is not a list, so the report must
        /// always supply an object here; a null would throw on the first member read.
        /// </summary>
        private static LOSwebservice.clsThreeStars ToLos(e_grep.Gamereport.clsThreeStars threeStars)
        {
            // Each star is sent as a home/away flag plus a jersey number, with no player id. The
            // three pairs are copied independently of each other.
            return new LOSwebservice.clsThreeStars()
            {
                firstStarIsHomeTeam = threeStars.firstStarIsHomeTeam,
                firstStarJerseyNr = threeStars.firstStarJerseyNr,
                secondStarIsHomeTeam = threeStars.secondStarIsHomeTeam,
                secondStarJerseyNr = threeStars.secondStarJerseyNr,
                thirdStarIsHomeTeam = threeStars.thirdStarIsHomeTeam,
                thirdStarJerseyNr = threeStars.thirdStarJerseyNr,
            };
        }
        /// <summary>
        /// Copies the signature block, its data field and the four signature fields, without
        /// transforming any of them.
        /// </summary>
        private static LOSwebservice.clsSignatureBlock ToLos(e_grep.Gamereport.clsSignatureBlock signature)
        {
            return new LOSwebservice.clsSignatureBlock()
            {
                data = signature.data,
                signatureGoffA = signature.signatureGoffA,
                signatureGoffB = signature.signatureGoffB,
                signatureRef1 = signature.signatureRef1,
                signatureRef2 = signature.signatureRef2,
            };
        }

        /// <summary>
        /// Converts one puck-position interval. The begin and end times are copied in their
        /// millisecond fields unchanged, and this method imposes no ordering between them.
        /// </summary>
        private static LOSwebservice.clsPuckPosition ToLos(e_grep.Gamereport.clsPuckPosition pp)
        {
            // The id is copied as is, so each result entry can be matched back to its source entry
            // by id.
            return new LOSwebservice.clsPuckPosition()
            {
                exitZone = pp.exitZone,
                homeTeamPlayedLeft = pp.homeTeamPlayedLeft,
                id = pp.id,
                timeBeginMS = pp.timeBeginMS,
                timeEndMS = pp.timeEndMS,
                zone = pp.zone,
            };
        }

        /// <summary>
        /// Copies one penalty, including both the raw times (starttime, endtime) and the calculated
        /// ones (calcStartTime, calcEndTime), plus the counting and coincidence flags. Nothing is
        /// recomputed here: whatever the calculated fields and flags hold at conversion time is
        /// what is sent.
        /// </summary>
        private static LOSwebservice.clsPenalty ToLos(e_grep.Gamereport.clsPenalty penalty)
        {
            // If playByPlayActionID refers to an action id, that reference still holds after
            // conversion, because the action overload copies id unchanged.
            return new LOSwebservice.clsPenalty()
            {
                alreadyCountedDown = penalty.alreadyCountedDown,
                alreadyCountedUp = penalty.alreadyCountedUp,
                calcEndTime = penalty.calcEndTime,
                calcStartTime = penalty.calcStartTime,
                endtime = penalty.endtime,
                gametime = penalty.gametime,
                hasBeenAdded = penalty.hasBeenAdded,
                id = penalty.id,
                influencesGS = penalty.influencesGS,
                isCoincidentalDown = penalty.isCoincidentalDown,
                isCoincidentalUp = penalty.isCoincidentalUp,
                isHomeTeam = penalty.isHomeTeam,
                isSearchSource = penalty.isSearchSource,
                kombiTyp = penalty.kombiTyp,
                offender = penalty.offender,
                partNr = penalty.partNr,
                penaltyLengthSeconds = penalty.penaltyLengthSeconds,
                penaltyType = penalty.penaltyType,
                pim = penalty.pim,
                playByPlayActionID = penalty.playByPlayActionID,
                servedBy = penalty.servedBy,
                starttime = penalty.starttime,
                stufe = penalty.stufe,
                timestamp = penalty.timestamp,
            };
        }

        /// <summary>
        /// Converts one goal. The scorer, both assists and the np1 to np6 and pp1 to pp6 slots are
        /// copied slot by slot, so unused slots carry whatever value the source holds.
        /// </summary>
        private static LOSwebservice.clsGoal ToLos(e_grep.Gamereport.clsGoal goal)
        {
            // newScore is copied as recorded, not derived from goalnr or from the position in the
            // goals list. The empty-net, own-goal, GTG, GWG and penalty-shot flags are passed
            // through independently, and playByPlayActionID keeps its link the same way as for
            // penalties.
            return new LOSwebservice.clsGoal()
            {
                assist2By = goal.assist2By,
                assistBy = goal.assistBy,
                timestamp = goal.timestamp,
                extra1 = goal.extra1,
                extra2 = goal.extra2,
                gameStrength = goal.gameStrength,
                gametime = goal.gametime,
                GoalNetAreaAsForward = goal.GoalNetAreaAsForward,
                goalnr = goal.goalnr,
                id = goal.id,
                isEmptyNet = goal.isEmptyNet,
                isGTG = goal.isGTG,
                isGWG = goal.isGWG,
                isOwnGoal = goal.isOwnGoal,
                isPShot = goal.isPShot,
                newScore = goal.newScore,
                np1 = goal.np1,
                np2 = goal.np2,
                np3 = goal.np3,
                np4 = goal.np4,
                np5 = goal.np5,
                np6 = goal.np6,
                playByPlayActionID = goal.playByPlayActionID,
                pp1 = goal.pp1,
                pp2 = goal.pp2,
                pp3 = goal.pp3,
                pp4 = goal.pp4,
                pp5 = goal.pp5,
                pp6 = goal.pp6,
                scoredBy = goal.scoredBy,
                scoredByHomeTeam = goal.scoredByHomeTeam,
                scoringDistance = goal.scoringDistance,
                scoringZoneSeenFromGK = goal.scoringZoneSeenFromGK,
                shottype = goal.shottype,
            };
        }

        /// <summary>
        /// Converts the game header. Attendance is the only field here given a fallback: a missing
        /// value becomes 0, so an unknown crowd and a reported crowd of zero arrive the same.
        /// Example: Attendance null gives 0, and Attendance 1500 gives 1500.
        /// </summary>
        private static LOSwebservice.clsGamedata ToLos(e_grep.Gamereport.clsGamedata gamedata)
        {
            // The period and overtime lengths, the real start and end of each period, overtime and
            // shootout, and the scheduled start are copied unchanged. No duration or period count
            // is computed here, and currentGameTimeAsText is sent next to currentGameTime rather
            // than rebuilt from it.
            return new LOSwebservice.clsGamedata()
            {
                Attendance = gamedata.Attendance ?? 0,
                comment = gamedata.comment,
                createdBy = gamedata.createdBy,
                currentGameTime = gamedata.currentGameTime,
                currentGameTimeAsText = gamedata.currentGameTimeAsText,
                currentPeriod = gamedata.currentPeriod,
                divisionID = gamedata.divisionID,
                eventName = gamedata.eventName,
                gameEndPeriod = gamedata.gameEndPeriod,
                gameEndTimeSeconds = gamedata.gameEndTimeSeconds,
                gameid = gamedata.gameid,
                gamename = gamedata.gamename,
                gameTieingGoalPlayerIDAway = gamedata.gameTieingGoalPlayerIDAway,
                gameTieingGoalPlayerIDHome = gamedata.gameTieingGoalPlayerIDHome,
                gameWinningGoalPlayerIDAway = gamedata.gameWinningGoalPlayerIDAway,
                gameWinningGoalPlayerIDHome = gamedata.gameWinningGoalPlayerIDHome,
                hasGWS = gamedata.hasGWS,
                lastActionGameTimeAsMMSS = gamedata.lastActionGameTimeAsMMSS,
                overtimeLengthSec = gamedata.overtimeLengthSec,
                overtimeNum = gamedata.overtimeNum,
                periodLengthSec = gamedata.periodLengthSec,
                periodNum = gamedata.periodNum,
                PLAYFIELD_LONGSIDE_METERS = gamedata.PLAYFIELD_LONGSIDE_METERS,
                PLAYFIELD_SHORTSIDE_METERS = gamedata.PLAYFIELD_SHORTSIDE_METERS,
                RealEnd1 = gamedata.RealEnd1,
                RealEnd2 = gamedata.RealEnd2,
                RealEnd3 = gamedata.RealEnd3,
                RealEnd4 = gamedata.RealEnd4,
                RealEndGWS = gamedata.RealEndGWS,
                RealEndOT = gamedata.RealEndOT,
                RealGameEnd = gamedata.RealGameEnd,
                RealGameStart = gamedata.RealGameStart,
                RealStart1 = gamedata.RealStart1,
                RealStart2 = gamedata.RealStart2,
                RealStart3 = gamedata.RealStart3,
                RealStart4 = gamedata.RealStart4,
                RealStartGWS = gamedata.RealStartGWS,
                RealStartOT = gamedata.RealStartOT,
                ScheduledGameStart = gamedata.ScheduledGameStart,
                venueID = gamedata.venueID,
                venueNameOnGR = gamedata.venueNameOnGR,
            };
        }
        /// <summary>
        /// Converts one play-by-play action. The unqualified parameter type is looked up from the
        /// enclosing namespaces, so it is not the LOSwebservice class of the same name. The same
        /// holds for the team, player, official and goalkeeper-change overloads below.
        /// </summary>
        private static LOSwebservice.clsAction ToLos(clsAction action)
        {
            // The coordinates xp and yp are copied together with this action's own playfield
            // dimensions and aPlayedLeft. The receiver therefore gets field size and side with
            // every coordinate pair, separately from the matching field-size values in gamedata.
            return new LOSwebservice.clsAction()
            {
                actiontype = action.actiontype,
                aPlayedLeft = action.aPlayedLeft,
                currentScore = action.currentScore,
                gametimeMS = action.gametimeMS,
                GoalNetAreaAsForward = action.GoalNetAreaAsForward,
                hasVideo = action.hasVideo,
                id = action.id,
                playeridAway = action.playeridAway,
                playeridHome = action.playeridHome,
                PLAYFIELD_LONGSIDE_METERS = action.PLAYFIELD_LONGSIDE_METERS,
                PLAYFIELD_SHORTSIDE_METERS = action.PLAYFIELD_SHORTSIDE_METERS,
                shottype = action.shottype,
                subtype = action.subtype,
                team = action.team,
                withError = action.withError,
                xp = action.xp,
                yp = action.yp,
            };
        }

        /// <summary>
        /// Converts one team: colours, per-period goals, shots and PIM, faceoff and special-teams
        /// counts, and zone and time statistics. teamid is the only field converted explicitly; it
        /// is sent as its ToString text, so an id of 42 arrives as "42".
        /// </summary>
        private static LOSwebservice.clsTeam ToLos(clsTeam team)
        {
            // shotsOnGoalInLast20MinutesCSV is copied as the same string and is not split or
            // checked here. The zone times are passed on in their millisecond fields without
            // rescaling.
            return new LOSwebservice.clsTeam()
            {
                colorBGblue = team.colorBGblue,
                colorBGgreen = team.colorBGgreen,
                colorBGred = team.colorBGred,
                colorFGblue = team.colorFGblue,
                colorFGgreen = team.colorFGgreen,
                colorFGred = team.colorFGred,
                divisionID = team.divisionID,
                durationSinceLastShotOnGoalSek = team.durationSinceLastShotOnGoalSek,
                FaceoffOppDefZone = team.FaceoffOppDefZone,
                FaceoffOppNeutralZone = team.FaceoffOppNeutralZone,
                FaceoffOppOffZone = team.FaceoffOppOffZone,
                FaceoffOppTotal = team.FaceoffOppTotal,
                FaceoffSuccessDefZone = team.FaceoffSuccessDefZone,
                FaceoffSuccessNeutralZone = team.FaceoffSuccessNeutralZone,
                FaceoffSuccessOffZone = team.FaceoffSuccessOffZone,
                FaceoffSuccessTotal = team.FaceoffSuccessTotal,
                goalsgws = team.goalsgws,
                goalsPer1 = team.goalsPer1,
                goalsPer2 = team.goalsPer2,
                goalsPer3 = team.goalsPer3,
                goalsPer4 = team.goalsPer4,
                goalsPerOVT = team.goalsPerOVT,
                icingsCommitted = team.icingsCommitted,
                isHomeTeam = team.isHomeTeam,
                offsidesCommitted = team.offsidesCommitted,
                PIMPer1 = team.PIMPer1,
                PIMPer2 = team.PIMPer2,
                PIMPer3 = team.PIMPer3,
                PIMPer4 = team.PIMPer4,
                PIMPerOVT = team.PIMPerOVT,
                PowerPlayOpp = team.PowerPlayOpp,
                PowerplaySuccess = team.PowerplaySuccess,
                ShorthandedOpp = team.ShorthandedOpp,
                ShorthandedSuccess = team.ShorthandedSuccess,
                shotsOnGoalGWS = team.shotsOnGoalGWS,
                shotsOnGoalInLast20MinutesCSV = team.shotsOnGoalInLast20MinutesCSV,
                shotsOnGoalPer1 = team.shotsOnGoalPer1,
                shotsOnGoalPer2 = team.shotsOnGoalPer2,
                shotsOnGoalPer3 = team.shotsOnGoalPer3,
                shotsOnGoalPer4 = team.shotsOnGoalPer4,
                shotsOnGoalPerOVT = team.shotsOnGoalPerOVT,
                teamid = team.teamid.ToString(),
                teamName = team.teamName,
                teamNameInternational = team.teamNameInternational,
                teamSeasonId = team.teamSeasonId,
                teamShortName = team.teamShortName,
                timeInDefensiveZoneInMilliSec = team.timeInDefensiveZoneInMilliSec,
                timeInNeutralZoneInMilliSec = team.timeInNeutralZoneInMilliSec,
                timeInOffensiveZoneInMilliSec = team.timeInOffensiveZoneInMilliSec,
                timeLeading = team.timeLeading,
                TimeNotScored = team.TimeNotScored,
                TimeNotScoredSeason = team.TimeNotScoredSeason,
                TimeOnPowerplay = team.TimeOnPowerplay,
                TimeOnPowerplaySeason = team.TimeOnPowerplaySeason,
                timeoutTakenAt = team.timeoutTakenAt,
                timeTied = team.timeTied,
                TimeTillPowerplaySuccessAvg = team.TimeTillPowerplaySuccessAvg,
                timeTrailing = team.timeTrailing
            };
        }

        /// <summary>
        /// Converts one player; this is the largest mapping. Most fields are copied straight.
        /// playerid, faceoffOpp, faceoffSuccess, LineupLine, shotsOnGoal and sogOnGameReport fall
        /// back to 0 when missing. dateOfBirth falls back to default(DateTime), midnight on 1
        /// January of year 1. isStartingPlayer becomes 1 or 0. The two jersey numbers come from
        /// JerseyNumberInt and AlternativeJerseyNumberInt rather than from same-named properties.
        /// </summary>
        private static LOSwebservice.clsSinglePlayer ToLos(clsSinglePlayer player)
        {
            // Because missing values become 0, a player without a playerid arrives with id 0, and
            // a receiver cannot tell that from a real 0. Example: isStartingPlayer true gives 1
            // and false gives 0; LineupLine null gives 0 and LineupLine 2 gives 2. Contact details
            // and the season, playoff, penalty-shot and streak statistics are passed through
            // unchanged.
            return new LOSwebservice.clsSinglePlayer()
            {
                playerid = player.playerid ?? 0,
                playerJerseyNr = player.JerseyNumberInt,
                playerAlternativeJerseyNr = player.AlternativeJerseyNumberInt,
                academicTitle = player.academicTitle,
                addressCity = player.addressCity,
                addressNationID = player.addressNationID,
                addressStreet = player.addressStreet,
                addressZipcode = player.addressZipcode,
                assignmentEndDate = player.assignmentEndDate,
                assignmentStartDate = player.assignmentStartDate,
                assists = player.assists,
                AssistsScoredAllPlayoffs = player.AssistsScoredAllPlayoffs,
                AssistsScoredAllSeasons = player.AssistsScoredAllSeasons,
                AssistsScoredThisFIN = player.AssistsScoredThisFIN,
                AssistsScoredThisPlayoff = player.AssistsScoredThisPlayoff,
                AssistsScoredThisQF = player.AssistsScoredThisQF,
                AssistsScoredThisRegularSeason = player.AssistsScoredThisRegularSeason,
                AssistsScoredThisSeason = player.AssistsScoredThisSeason,
                AssistsScoredThisSF = player.AssistsScoredThisSF,
                averageScoringDistance = player.averageScoringDistance,
                captain = player.captain,
                college = player.college,
                dateOfBirth = player.dateOfBirth ?? default(System.DateTime),
                document1Exists = player.document1Exists,
                document2Exists = player.document2Exists,
                emailAddress = player.emailAddress,
                extra1 = player.extra1,
                extra2 = player.extra2,
                faceoffOpp = player.faceoffOpp ?? 0,
                faceoffOppDefensiveZone = player.faceoffOppDefensiveZone,
                faceoffOppNeutralZone = player.faceoffOppNeutralZone,
                faceoffOppOffensiveZone = player.faceoffOppOffensiveZone,
                faceoffSuccess = player.faceoffSuccess ?? 0,
                faceoffSucDefensiveZone = player.faceoffSucDefensiveZone,
                faceoffSucNeutralZone = player.faceoffSucNeutralZone,
                faceoffSucOffensiveZone = player.faceoffSucOffensiveZone,
                federationPointValue = player.federationPointValue,
                firstName = player.firstName,
                gameLicenseID = player.gameLicenseID,
                gameLicenseType = player.gameLicenseType,
                gameOfficialID = player.gameOfficialID,
                gamesLost = player.gamesLost,
                gamesPlayed = player.gamesPlayed,
                GamesPlayedAllPlayoffs = player.GamesPlayedAllPlayoffs,
                GamesPlayedAllSeasons = player.GamesPlayedAllSeasons,
                GamesPlayedThisFIN = player.GamesPlayedThisFIN,
                GamesPlayedThisPlayoff = player.GamesPlayedThisPlayoff,
                GamesPlayedThisQF = player.GamesPlayedThisQF,
                GamesPlayedThisRegularSeason = player.GamesPlayedThisRegularSeason,
                GamesPlayedThisSeason = player.GamesPlayedThisSeason,
                GamesPlayedThisSF = player.GamesPlayedThisSF,
                gamesTied = player.gamesTied,
                gamesWon = player.gamesWon,
                gender = player.gender,
                giveAways = player.giveAways,
                giveawaysDefensiveZone = player.giveawaysDefensiveZone,
                giveawaysNeutralZone = player.giveawaysNeutralZone,
                giveawaysOffensiveZone = player.giveawaysOffensiveZone,
                goalAgainstAverage = player.goalAgainstAverage,
                goalsAgainst = player.goalsAgainst,
                goalsReceivedNetArea1 = player.goalsReceivedNetArea1,
                goalsReceivedNetArea2 = player.goalsReceivedNetArea2,
                goalsReceivedNetArea3 = player.goalsReceivedNetArea3,
                goalsReceivedNetArea4 = player.goalsReceivedNetArea4,
                goalsReceivedNetArea5 = player.goalsReceivedNetArea5,
                goalsReceivedNetArea6 = player.goalsReceivedNetArea6,
                goalsReceivedNetArea7 = player.goalsReceivedNetArea7,
                goalsReceivedNetArea8 = player.goalsReceivedNetArea8,
                goalsReceivedNetArea9 = player.goalsReceivedNetArea9,
                goalsReceivedRinkZone0 = player.goalsReceivedRinkZone0,
                goalsReceivedRinkZone1 = player.goalsReceivedRinkZone1,
                goalsReceivedRinkZone2 = player.goalsReceivedRinkZone2,
                goalsReceivedRinkZone3 = player.goalsReceivedRinkZone3,
                goalsReceivedRinkZone4 = player.goalsReceivedRinkZone4,
                goalsReceivedRinkZone5 = player.goalsReceivedRinkZone5,
                goalsReceivedRinkZone6 = player.goalsReceivedRinkZone6,
                goalsReceivedRinkZone7 = player.goalsReceivedRinkZone7,
                goalsReceivedRinkZone8 = player.goalsReceivedRinkZone8,
                goalsReceivedRinkZone9 = player.goalsReceivedRinkZone9,
                goalsScored = player.goalsScored,
                GoalsScoredAllPlayoffs = player.GoalsScoredAllPlayoffs,
                GoalsScoredAllSeasons = player.GoalsScoredAllSeasons,
                goalsScoredNetArea1 = player.goalsScoredNetArea1,
                goalsScoredNetArea2 = player.goalsScoredNetArea2,
                goalsScoredNetArea3 = player.goalsScoredNetArea3,
                goalsScoredNetArea4 = player.goalsScoredNetArea4,
                goalsScoredNetArea5 = player.goalsScoredNetArea5,
                goalsScoredNetArea6 = player.goalsScoredNetArea6,
                goalsScoredNetArea7 = player.goalsScoredNetArea7,
                goalsScoredNetArea8 = player.goalsScoredNetArea8,
                goalsScoredNetArea9 = player.goalsScoredNetArea9,
                goalsScoredOnPowerPlay = player.goalsScoredOnPowerPlay,
                goalsScoredRinkZone0 = player.goalsScoredRinkZone0,
                goalsScoredRinkZone1 = player.goalsScoredRinkZone1,
                goalsScoredRinkZone2 = player.goalsScoredRinkZone2,
                goalsScoredRinkZone3 = player.goalsScoredRinkZone3,
                goalsScoredRinkZone4 = player.goalsScoredRinkZone4,
                goalsScoredRinkZone5 = player.goalsScoredRinkZone5,
                goalsScoredRinkZone6 = player.goalsScoredRinkZone6,
                goalsScoredRinkZone7 = player.goalsScoredRinkZone7,
                goalsScoredRinkZone8 = player.goalsScoredRinkZone8,
                goalsScoredRinkZone9 = player.goalsScoredRinkZone9,
                goalsScoredSlap = player.goalsScoredSlap,
                goalsScoredSnap = player.goalsScoredSnap,
                GoalsScoredThisFIN = player.GoalsScoredThisFIN,
                GoalsScoredThisPlayoff = player.GoalsScoredThisPlayoff,
                GoalsScoredThisQF = player.GoalsScoredThisQF,
                GoalsScoredThisRegularSeason = player.GoalsScoredThisRegularSeason,
                GoalsScoredThisSeason = player.GoalsScoredThisSeason,
                GoalsScoredThisSF = player.GoalsScoredThisSF,
                goalsScoredTipped = player.goalsScoredTipped,
                goalsScoredWhileShortHanded = player.goalsScoredWhileShortHanded,
                goalsScoredWrist = player.goalsScoredWrist,
                height = player.height,
                hitsClean = player.hitsClean,
                hitsPenalty = player.hitsPenalty,
                hitsTaken = player.hitsTaken,
                isHomeTeam = player.isHomeTeam,
                isStartingPlayer = player.isStartingPlayer ? 1 : 0,
                isTeamBestAssistScorer = player.isTeamBestAssistScorer,
                isTeamBestBadBoy = player.isTeamBestBadBoy,
                isTeamBestGoalScorer = player.isTeamBestGoalScorer,
                isTeamBestPointScorer = player.isTeamBestPointScorer,
                isTransferCard = player.isTransferCard,
                jobDescription = player.jobDescription,
                lastchange = player.lastchange,
                lastName = player.lastName,
                LineupLine = player.LineupLine ?? 0,
                numberOfPenalties = player.numberOfPenalties,
                organiceLightPlayerID = player.organiceLightPlayerID,
                penaltiesGAMI = player.penaltiesGAMI,
                penaltiesMAJOR = player.penaltiesMAJOR,
                penaltiesMATCH = player.penaltiesMATCH,
                penaltiesMINOR = player.penaltiesMINOR,
                penaltiesMISC = player.penaltiesMISC,
                penaltyMinutes = player.penaltyMinutes,
                phoneNumber = player.phoneNumber,
                PIMAllPlayoffs = player.PIMAllPlayoffs,
                PIMAllSeasons = player.PIMAllSeasons,
                PIMThisFIN = player.PIMThisFIN,
                PIMThisPlayoff = player.PIMThisPlayoff,
                PIMThisQF = player.PIMThisQF,
                PIMThisRegularSeason = player.PIMThisRegularSeason,
                PIMThisSeason = player.PIMThisSeason,
                PIMThisSF = player.PIMThisSF,
                playedAsGK = player.playedAsGK,
                playedAsPrimaryGK = player.playedAsPrimaryGK,
                playerdata = player.playerdata,
                playerNationOlympic1 = player.playerNationOlympic1,
                playerNationOlympic2 = player.playerNationOlympic2,
                playingTime = player.playingTime,
                plusMinus = player.plusMinus,
                points = player.points,
                positionAsString = player.positionAsString,
                PShotAttemptsEver = player.PShotAttemptsEver,
                PShotAttemptsThisGame = player.PShotAttemptsThisGame,
                PShotSuccessEver = player.PShotSuccessEver,
                PShotSuccessThisGame = player.PShotSuccessThisGame,
                registerDate = player.registerDate,
                savePercentage = player.savePercentage,
                secondaryGameLicenseID = player.secondaryGameLicenseID,
                shifts = player.shifts,
                shootsOrCatches = player.shootsOrCatches,
                shotsAgainst = player.shotsAgainst,
                shotsBlockedAsDefender = player.shotsBlockedAsDefender,
                shotsBlockedByDefender = player.shotsBlockedByDefender,
                shotsMissed = player.shotsMissed,
                shotsOnGoal = player.shotsOnGoal ?? 0,
                shotsSavedByGK = player.shotsSavedByGK,
                shotsSlap = player.shotsSlap,
                shotsSnap = player.shotsSnap,
                shotsTipped = player.shotsTipped,
                shotsTotalIncludingMissedOrBlocked = player.shotsTotalIncludingMissedOrBlocked,
                shotsWrist = player.shotsWrist,
                sogOnGameReport = player.sogOnGameReport ?? 0,
                specialPermission = player.specialPermission,
                streakColdBadBoyDuration = player.streakColdBadBoyDuration,
                streakColdBadBoySince = player.streakColdBadBoySince,
                streakColdGoalDuration = player.streakColdGoalDuration,
                streakColdGoalSince = player.streakColdGoalSince,
                streakColdPointsDuration = player.streakColdPointsDuration,
                streakColdPointsSince = player.streakColdPointsSince,
                streakHotBadBoyDuration = player.streakHotBadBoyDuration,
                streakHotBadBoyPIM = player.streakHotBadBoyPIM,
                streakHotBadBoySince = player.streakHotBadBoySince,
                streakHotGoalDuration = player.streakHotGoalDuration,
                streakHotGoalGoals = player.streakHotGoalGoals,
                streakHotGoalSince = player.streakHotGoalSince,
                streakHotPointsDuration = player.streakHotPointsDuration,
                streakHotPointsPoints = player.streakHotPointsPoints,
                streakHotPointsSince = player.streakHotPointsSince,
                takeAways = player.takeAways,
                takeawaysDefensiveZone = player.takeawaysDefensiveZone,
                takeawaysNeutralZone = player.takeawaysNeutralZone,
                takeawaysOffensiveZone = player.takeawaysOffensiveZone,
                votingFirstStar = player.votingFirstStar,
                votingSecondStar = player.votingSecondStar,
                votingThirdStar = player.votingThirdStar,
                weight = player.weight
            };
        }

        /// <summary>
        /// Sets six fields on the service object. Any property not listed keeps the service type's
        /// default value.
        /// </summary>
        private static LOSwebservice.clsGameOfficial ToLos(clsGameOfficial go)
        {
            // First and last names go to personFirstName and personName exactly as the source
            // holds them; nothing is combined or trimmed.
            return new LOSwebservice.clsGameOfficial()
            {
                functionName = go.functionName,
                goffNr = go.goffNr,
                goffPwd = go.goffPwd,
                personFirstName = go.personFirstName,
                personName = go.personName,
                personNationOlympic = go.personNationOlympic
            };
        }

        /// <summary>
        /// Converts one goalkeeper change. gametime is the only field given an explicit int cast.
        /// If the source holds a fractional value, the cast drops the fraction toward zero, so 61.9
        /// gives 61.
        /// </summary>
        private static LOSwebservice.clsGKchange ToLos(clsGKchange gk)
        {
            // Each side's goalkeeper is identified by jersey number only, and timestamp is passed
            // on unchanged next to the game time.
            return new LOSwebservice.clsGKchange()
            {
                gametime = (int)gk.gametime,
                jerseyNrAway = gk.jerseyNrAway,
                jerseyNrHome = gk.jerseyNrHome,
                timestamp = gk.timestamp
            };
        }


    }
}
