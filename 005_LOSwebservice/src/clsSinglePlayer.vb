Imports System.Runtime.Serialization

''' <summary>
''' Every member is a DataContract member, and that includes playerdata and savePercentage. Those
''' two are serialized as computed values, and their incoming values are ignored.
''' </summary>
<Serializable()> _
<DataContract()> _
Public Class clsSinglePlayer
    Implements IComparable
    ''' <summary>
    ''' The parameterized constructor fills this from the id text through CInt, and the
    ''' parameterless constructor leaves it at 0.
    ''' </summary>
    <DataMember()> _
    Public Property playerid As Integer
    <DataMember()> _
    Public Property lastchange As String
    <DataMember()> _
    Public Property lastName As String
    <DataMember()> _
    Public Property firstName As String
    <DataMember()> _
Public Property middleName As String
    <DataMember()> _
    Public Property academicTitle As String
    <DataMember()> _
Public Property shootsOrCatches As String
    <DataMember()> _
    Public Property weight As Integer
    <DataMember()> _
Public Property height As Integer
    <DataMember()> _
 Public Property gameLicenseID As String
    <DataMember()> _
 Public Property gameLicenseType As String
    ''' <summary>
    ''' Date is a value type, so this and the other Date members hold Date.MinValue, never Nothing,
    ''' when nothing assigns them.
    ''' </summary>
    <DataMember()> _
    Public Property dateOfBirth As Date
    <DataMember()> _
    Public Property phoneNumber As String
    <DataMember()> _
 Public Property emailAddress As String
    <DataMember()> _
 Public Property jobDescription As String
    <DataMember()> _
 Public Property college As String
    <DataMember()> _
 Public Property secondaryGameLicenseID As String
    <DataMember()> _
Public Property gameOfficialID As String
    <DataMember()> _
    Public Property gender As Integer
    <DataMember()> _
Public Property registerDate As Date
    <DataMember()> _
Public Property addressZipcode As String
    <DataMember()> _
Public Property addressCity As String
    <DataMember()> _
Public Property addressStreet As String
    <DataMember()> _
    Public Property addressNationID As Integer
    <DataMember()> _
    Public Property specialPermission As String ' do not use, only forexistece because of clsGameLineup -> gelData
    <DataMember()> _
Public Property document1Exists As Boolean
    <DataMember()> _
Public Property document2Exists As Boolean
    <DataMember()> _
      Public Property organiceLightPlayerID As Integer
    ''' <summary>
    ''' playerdata trims this and pads it to a three-character column. The constructor stores the
    ''' position text exactly as passed, untrimmed.
    ''' </summary>
    <DataMember()> _
Public Property positionAsString As String
    <DataMember()> _
Public Property playerNationOlympic1 As String
    <DataMember()> _
Public Property playerNationOlympic2 As String
    ''' <summary>
    ''' This value sets both the first column of playerdata and the sort order used by CompareTo.
    ''' </summary>
    <DataMember()> _
    Public Property playerJerseyNr As Integer
    <DataMember()> _
  Public Property playerAlternativeJerseyNr As Integer
    <DataMember()> _
     Public Property assignmentStartDate As Date
    <DataMember()> _
    Public Property assignmentEndDate As Date
    <DataMember()> _
 Public Property captain As String
    ''' <summary>
    ''' playerdata writes this as its last column, without padding. The parameterized constructor
    ''' sets it to 1 when the line text is not numeric.
    ''' </summary>
    <DataMember()> _
     Public Property LineupLine As Integer
    ''' <summary>
    ''' No method of this class derives or updates the hot and cold streak values or the team-best
    ''' flags below, so they hold whatever the caller assigns.
    ''' </summary>
    <DataMember()> _
    Public Property streakHotGoalDuration As Integer
    <DataMember()> _
Public Property streakHotGoalGoals As Integer
    <DataMember()> _
Public Property streakHotGoalSince As Date
    <DataMember()> _
Public Property streakHotPointsDuration As Integer
    <DataMember()> _
Public Property streakHotPointsPoints As Integer
    <DataMember()> _
Public Property streakHotPointsSince As Date
    <DataMember()> _
Public Property streakColdGoalDuration As Integer
    <DataMember()> _
Public Property streakColdGoalSince As Date
    <DataMember()> _
Public Property streakColdPointsDuration As Integer
    <DataMember()> _
Public Property streakColdPointsSince As Date
    <DataMember()> _
Public Property streakHotBadBoyDuration As Integer
    <DataMember()> _
Public Property streakHotBadBoyPIM As Integer
    <DataMember()> _
Public Property streakHotBadBoySince As Date
    <DataMember()> _
Public Property streakColdBadBoyDuration As Integer
    <DataMember()> _
Public Property streakColdBadBoySince As Date
    <DataMember()> _
Public Property isTeamBestGoalScorer As Boolean
    <DataMember()> _
Public Property isTeamBestPointScorer As Boolean
    <DataMember()> _
    Public Property isTeamBestAssistScorer As Boolean
    <DataMember()> _
Public Property isTeamBestBadBoy As Boolean
    <DataMember()> _
Public Property federationPointValue As Decimal
    <DataMember()> _
Public Property plusMinus As Integer
    ''' <summary>
    ''' Every addShot call overwrites this with shotsSavedByGK plus goalsScored, so a value assigned
    ''' directly lasts only until the next addShot.
    ''' </summary>
    <DataMember()> _
Public Property shotsOnGoal As Integer
    ''' <summary>
    ''' No method of this class raises this total, because addShot counts only the component
    ''' counters. resetTVvalues sets it back to 0.
    ''' </summary>
    <DataMember()> _
Public Property shotsTotalIncludingMissedOrBlocked As Integer
    <DataMember()> _
Public Property playingTime As Integer
    <DataMember()> _
Public Property shifts As Integer
    ''' <summary>
    ''' Together with goalsAgainst, this is the only input of savePercentage.
    ''' </summary>
    <DataMember()> _
Public Property shotsAgainst As Integer
    <DataMember()> _
Public Property goalsAgainst As Integer
    <DataMember()> _
Public Property takeAways As Integer
    <DataMember()> _
Public Property giveAways As Integer
    <DataMember()> _
Public Property gamesPlayed As Integer
    <DataMember()> _
Public Property penaltyMinutes As Integer
    <DataMember()> _
Public Property gamesWon As Integer
    <DataMember()> _
Public Property gamesTied As Integer
    <DataMember()> _
Public Property gamesLost As Integer
    ''' <summary>
    ''' addShot with subtype 3 raises this, and it is one of the two terms of shotsOnGoal and of
    ''' points.
    ''' </summary>
    <DataMember()> _
Public Property goalsScored As Integer
    ''' <summary>
    ''' This is derived rather than counted: addShot (on a goal) and addAssist replace it with
    ''' assists plus goalsScored.
    ''' </summary>
    <DataMember()> _
Public Property points As Integer
    <DataMember()> _
Public Property assists As Integer
    ''' <summary>
    ''' The net-area and rink-zone goal counters, both scored and received, change only through the
    ''' caller, since no method of this class increments them.
    ''' </summary>
    <DataMember()> _
    Public Property goalsScoredNetArea1 As Integer
    <DataMember()> _
Public Property goalsScoredNetArea2 As Integer
    <DataMember()> _
Public Property goalsScoredNetArea3 As Integer
    <DataMember()> _
Public Property goalsScoredNetArea4 As Integer
    <DataMember()> _
Public Property goalsScoredNetArea5 As Integer
    <DataMember()> _
Public Property goalsScoredNetArea6 As Integer
    <DataMember()> _
Public Property goalsScoredNetArea7 As Integer
    <DataMember()> _
Public Property goalsScoredNetArea8 As Integer
    <DataMember()> _
Public Property goalsScoredNetArea9 As Integer
    <DataMember()> _
Public Property goalsScoredRinkZone0 As Integer
    <DataMember()> _
Public Property goalsScoredRinkZone1 As Integer
    <DataMember()> _
Public Property goalsScoredRinkZone2 As Integer
    <DataMember()> _
Public Property goalsScoredRinkZone3 As Integer
    <DataMember()> _
Public Property goalsScoredRinkZone4 As Integer
    <DataMember()> _
Public Property goalsScoredRinkZone5 As Integer
    <DataMember()> _
Public Property goalsScoredRinkZone6 As Integer
    <DataMember()> _
Public Property goalsScoredRinkZone7 As Integer
    <DataMember()> _
Public Property goalsScoredRinkZone8 As Integer
    <DataMember()> _
 Public Property goalsScoredRinkZone9 As Integer
    <DataMember()> _
Public Property averageScoringDistance As Double
    ''' <summary>
    ''' Two methods keep this total in different ways: addFaceoff increments it directly, while
    ''' addFaceoffWithZone replaces it with the sum of the three zone counters.
    ''' </summary>
    <DataMember()> _
Public Property faceoffOpp As Integer
    <DataMember()> _
Public Property faceoffSuccess As Integer
    <DataMember()> _
Public Property faceoffOppDefensiveZone As Integer
    <DataMember()> _
Public Property faceoffOppNeutralZone As Integer
    <DataMember()> _
Public Property faceoffOppOffensiveZone As Integer
    <DataMember()> _
Public Property faceoffSucDefensiveZone As Integer
    <DataMember()> _
Public Property faceoffSucNeutralZone As Integer
    <DataMember()> _
Public Property faceoffSucOffensiveZone As Integer
    <DataMember()> _
Public Property shotsSlap As Integer
    <DataMember()> _
Public Property shotsSnap As Integer
    <DataMember()> _
Public Property shotsTipped As Integer
    <DataMember()> _
Public Property shotsWrist As Integer
    ''' <summary>
    ''' addShot with subtype 1 raises this, and it is the other term of shotsOnGoal.
    ''' </summary>
    <DataMember()> _
Public Property shotsSavedByGK As Integer
    ''' <summary>
    ''' This counts shots that this player blocked, raised by addBlockedAsDefender.
    ''' shotsBlockedByDefender instead counts this player's own shots that a defender stopped.
    ''' </summary>
    <DataMember()> _
Public Property shotsBlockedAsDefender As Integer
    <DataMember()> _
Public Property shotsMissed As Integer
    <DataMember()> _
Public Property shotsBlockedByDefender As Integer
    <DataMember()> _
Public Property hitsClean As Integer
    <DataMember()> _
Public Property hitsPenalty As Integer
    <DataMember()> _
Public Property hitsTaken As Integer
    <DataMember()> _
    Public Property goalsScoredSlap As Integer
    <DataMember()> _
Public Property goalsScoredSnap As Integer
    <DataMember()> _
Public Property goalsScoredWrist As Integer
    <DataMember()> _
Public Property goalsScoredTipped As Integer
    <DataMember()> _
Public Property takeawaysDefensiveZone As Integer
    <DataMember()> _
Public Property takeawaysNeutralZone As Integer
    <DataMember()> _
Public Property takeawaysOffensiveZone As Integer
    <DataMember()> _
Public Property giveawaysDefensiveZone As Integer
    <DataMember()> _
Public Property giveawaysNeutralZone As Integer
    <DataMember()> _
Public Property giveawaysOffensiveZone As Integer
    <DataMember()> _
Public Property playedAsGK As Integer
    <DataMember()> _
Public Property playedAsPrimaryGK As Integer
    <DataMember()> _
Public Property goalsReceivedNetArea1 As Integer
    <DataMember()> _
Public Property goalsReceivedNetArea2 As Integer
    <DataMember()> _
Public Property goalsReceivedNetArea3 As Integer
    <DataMember()> _
Public Property goalsReceivedNetArea4 As Integer
    <DataMember()> _
Public Property goalsReceivedNetArea5 As Integer
    <DataMember()> _
Public Property goalsReceivedNetArea6 As Integer
    <DataMember()> _
Public Property goalsReceivedNetArea7 As Integer
    <DataMember()> _
Public Property goalsReceivedNetArea8 As Integer
    <DataMember()> _
Public Property goalsReceivedNetArea9 As Integer
    <DataMember()> _
Public Property goalsReceivedRinkZone0 As Integer
    <DataMember()> _
Public Property goalsReceivedRinkZone1 As Integer
    <DataMember()> _
Public Property goalsReceivedRinkZone2 As Integer
    <DataMember()> _
Public Property goalsReceivedRinkZone3 As Integer
    <DataMember()> _
Public Property goalsReceivedRinkZone4 As Integer
    <DataMember()> _
Public Property goalsReceivedRinkZone5 As Integer
    <DataMember()> _
Public Property goalsReceivedRinkZone6 As Integer
    <DataMember()> _
Public Property goalsReceivedRinkZone7 As Integer
    <DataMember()> _
Public Property goalsReceivedRinkZone8 As Integer
    <DataMember()> _
Public Property goalsReceivedRinkZone9 As Integer
    <DataMember()> _
    Public Property votingFirstStar As Integer
    <DataMember()> _
Public Property votingSecondStar As Integer
    <DataMember()> _
 Public Property votingThirdStar As Integer
    ''' <summary>
    ''' This is stored as given. Unlike savePercentage, it is not computed from shotsAgainst or
    ''' goalsAgainst.
    ''' </summary>
    <DataMember()> _
Public Property goalAgainstAverage As Double
    ''' <summary>
    ''' From here on the DataMember attribute sits on public fields instead of properties, and the
    ''' data contract serializes both kinds alike.
    ''' </summary>
    <DataMember()> _
    Public isHomeTeam As Boolean
    <DataMember()> _
    Public sogOnGameReport As Integer
    <DataMember()> _
    Public extra1 As String 'artikelid für tauschkarten
    <DataMember()> _
    Public extra2 As String 'timestamp für tauschkartenabholung
    ''' <summary>
    ''' The per-season and per-playoff-round totals below are plain values that no method here sums
    ''' or cross-checks. For example, GamesPlayedThisSeason is not derived from the regular-season
    ''' and playoff counts.
    ''' </summary>
    <DataMember()> _
    Public GamesPlayedThisSeason As Integer
    <DataMember()> _
    Public GamesPlayedThisRegularSeason As Integer
    <DataMember()> _
    Public GamesPlayedThisPlayoff As Integer
    <DataMember()> _
    Public GamesPlayedThisQF As Integer
    <DataMember()> _
    Public GamesPlayedThisSF As Integer
    <DataMember()> _
    Public GamesPlayedThisFIN As Integer
    <DataMember()> _
    Public GamesPlayedAllSeasons As Integer
    <DataMember()> _
    Public GamesPlayedAllPlayoffs As Integer
    <DataMember()> _
    Public GoalsScoredThisSeason As Integer
    <DataMember()> _
    Public GoalsScoredThisRegularSeason As Integer
    <DataMember()> _
    Public GoalsScoredThisPlayoff As Integer
    <DataMember()> _
    Public GoalsScoredThisQF As Integer
    <DataMember()> _
    Public GoalsScoredThisSF As Integer
    <DataMember()> _
    Public GoalsScoredThisFIN As Integer
    <DataMember()> _
    Public GoalsScoredAllSeasons As Integer
    <DataMember()> _
    Public GoalsScoredAllPlayoffs As Integer
    <DataMember()> _
    Public AssistsScoredThisSeason As Integer
    <DataMember()> _
    Public AssistsScoredThisRegularSeason As Integer
    <DataMember()> _
    Public AssistsScoredThisPlayoff As Integer
    <DataMember()> _
    Public AssistsScoredThisQF As Integer
    <DataMember()> _
    Public AssistsScoredThisSF As Integer
    <DataMember()> _
    Public AssistsScoredThisFIN As Integer
    <DataMember()> _
    Public AssistsScoredAllSeasons As Integer
    <DataMember()> _
    Public AssistsScoredAllPlayoffs As Integer
    <DataMember()> _
    Public PIMThisSeason As Integer
    <DataMember()> _
    Public PIMThisRegularSeason As Integer
    <DataMember()> _
    Public PIMThisPlayoff As Integer
    <DataMember()> _
    Public PIMThisQF As Integer
    <DataMember()> _
    Public PIMThisSF As Integer
    <DataMember()> _
    Public PIMThisFIN As Integer
    <DataMember()> _
    Public PIMAllSeasons As Integer
    <DataMember()> _
    Public PIMAllPlayoffs As Integer
    <DataMember()> _
    Public isTransferCard As Boolean
    ''' <summary>
    ''' Attempts and successes are kept as separate counts, and no success rate is derived from them
    ''' here.
    ''' </summary>
    <DataMember()> _
    Public PShotAttemptsThisGame As Integer
    <DataMember()> _
    Public PShotSuccessThisGame As Integer
    <DataMember()> _
    Public PShotAttemptsEver As Integer
    <DataMember()> _
    Public PShotSuccessEver As Integer
    ''' <summary>
    ''' Each addPenalty call raises this by one.
    ''' </summary>
    <DataMember()> _
    Public numberOfPenalties As Integer
    <DataMember()> _
    Public goalsScoredOnPowerPlay As Integer
    <DataMember()> _
    Public goalsScoredWhileShortHanded As Integer
    ''' <summary>
    ''' These per-category penalty counters are separate from numberOfPenalties, and addPenalty
    ''' updates none of them.
    ''' </summary>
    <DataMember()> _
    Public penaltiesMINOR As Integer
    <DataMember()> _
    Public penaltiesMAJOR As Integer
    <DataMember()> _
    Public penaltiesMISC As Integer
    <DataMember()> _
    Public penaltiesGAMI As Integer
    <DataMember()> _
    Public penaltiesMATCH As Integer
    <DataMember()> _
    Public isStartingPlayer As Integer
    ''' <summary>
    ''' The property is typed As Object, but the getter always returns a String: one fixed-width
    ''' lineup row, or "" when building it fails.
    ''' </summary>
    <DataMember()> _
    Public Property playerdata As Object
        Get
            Dim rv As String
            Try
                ' Space() throws on a negative count, so a position longer than 3 characters lands
                ' in the Catch and the whole row becomes "". A null positionAsString, lastName or
                ' firstName ends the same way.
                Dim spacecountline As Integer = 3 - positionAsString.Trim.Length
                ' The name cell is lastName, one space and firstName, padded to 31 characters. For
                ' example, "Smith" and "John" take 10 characters and get 21 spaces.
                Dim spacecountname As Integer = 31 - (lastName.Length + 1 + firstName.Length)
                ' A name longer than 31 characters is only clamped to zero padding, so every later
                ' column shifts right instead of failing.
                If spacecountname < 0 Then spacecountname = 0
                ' Reading this property writes back to the object: a Nothing captain becomes ""
                ' from then on.
                If IsNothing(captain) Then captain = ""
                ' A captain marker longer than 1 character makes the count negative, so Space()
                ' throws and the row is "".
                Dim spacecountcaptain As Integer = 1 - captain.Length
                ' A jersey number of 1000 or more, or -100 or less, needs more than 3 characters,
                ' so Space() throws and the row is "".
                Dim SpacecountJerseyNR As Integer = 3 - playerJerseyNr.ToString.Length
                rv = playerJerseyNr.ToString & Space(SpacecountJerseyNR) & _
                    lastName & " " & firstName & Space(spacecountname) & captain & " " & Space(spacecountcaptain) & positionAsString.Trim & Space(spacecountline) & LineupLine.ToString

            Catch
                ' Every failure collapses to this same empty row, so a caller cannot tell which
                ' field broke the layout.
                rv = ""
            End Try

            Return rv
        End Get
        Set(value As Object)

        End Set
    End Property
    <DataMember()> _
    Public Property savePercentage As Double
        Get
            ' The result is a percentage of shots stopped. For example, 0 goals on 25 shots give
            ' 100, and more goals than shots give a value below 0.
            Dim rv As Double
            ' With no shots against, the result is 0 rather than 100.
            If shotsAgainst = 0 Then
                rv = 0
            Else
                ' VB "/" divides as floating point, so there is no integer truncation. For
                ' example, 30 shots and 3 goals against give 100 - 300/30 = 90.0.
                rv = 100 - (goalsAgainst * 100) / shotsAgainst
            End If

            Return rv
        End Get
        Set(value As Double)

        End Set
    End Property

    ''' <summary>
    ''' Only these counters are cleared. shotsOnGoal, points and penalties keep their values.
    ''' </summary>
    Public Sub resetTVvalues()
        ' Only the live counters listed here are cleared. shotsOnGoal is not among them, so it
        ' keeps its old value until the next addShot recomputes it from the now-zero components.
        shotsMissed = 0
        shotsBlockedByDefender = 0
        shotsSavedByGK = 0
        shotsTotalIncludingMissedOrBlocked = 0
        ' points is not cleared, so it shows the old total until addShot scores or addAssist runs.
        ' After a reset, a single addAssist sets points to 1 + 0 = 1.
        goalsScored = 0
        assists = 0
        ' The faceoff totals and zone counters are cleared together, so the first
        ' addFaceoffWithZone after a reset rebuilds the totals from zero.
        faceoffOpp = 0
        faceoffSuccess = 0
        faceoffOppDefensiveZone = 0
        faceoffOppNeutralZone = 0
        faceoffOppOffensiveZone = 0
        faceoffSucDefensiveZone = 0
        faceoffSucNeutralZone = 0
        faceoffSucOffensiveZone = 0
        hitsClean = 0
        hitsTaken = 0
        hitsPenalty = 0
        shotsBlockedAsDefender = 0
    End Sub
    ''' <summary>
    ''' For example, with 4 saved shots and 1 goal, a subtype 1 call raises shotsSavedByGK to 5 and
    ''' shotsOnGoal to 6.
    ''' </summary>
    Public Sub addShot(subtype As Integer)
        Select Case subtype
            Case 0 ' missed
                shotsMissed = shotsMissed + 1
            Case 1 ' Blocked by GK
                shotsSavedByGK = shotsSavedByGK + 1
            Case 2 'Blocked by Defender
                shotsBlockedByDefender = shotsBlockedByDefender + 1
            ' points is refreshed here and in addAssist as assists plus goals.
            Case 3 ' goal
                goalsScored = goalsScored + 1
                ' For example, with 2 assists, a goal that raises goalsScored from 1 to 2 sets
                ' points to 4.
                points = assists + goalsScored
        End Select
        ' Recomputed from saved and scored shots only, so missed and defender-blocked shots never
        ' count as on goal. An unknown subtype changes no counter, but this line still runs.
        shotsOnGoal = shotsSavedByGK + goalsScored
    End Sub
    ''' <summary>
    ''' For example, starting from 2 assists and 1 goal, this call leaves assists at 3 and points at
    ''' 4.
    ''' </summary>
    Public Sub addAssist()
        assists = assists + 1
        ' This is assigned, not incremented, so any earlier value of points is replaced by assists
        ' plus goals.
        points = assists + goalsScored
    End Sub
    ''' <summary>
    ''' Counts only the totals. The per-zone counters stay untouched, so they will not add up to
    ''' faceoffOpp.
    ''' </summary>
    Public Sub addFaceoff(gewonnen As Boolean)
        faceoffOpp = faceoffOpp + 1
        If gewonnen = True Then faceoffSuccess = faceoffSuccess + 1

    End Sub
    ''' <summary>
    ''' For example, take defensive 2 opportunities (1 won) and neutral 1 (0 won). A won zone-2
    ''' faceoff makes offensive 1/1, and the totals become faceoffOpp 4 and faceoffSuccess 2.
    ''' </summary>
    Public Sub addFaceoffWithZone(zone As Integer, gewonnen As Boolean)
        ' Adds FaceOff with Zone
        ' 0 = DefensiveZone
        ' 1 = Neutral Zone
        ' 2 = Offensive Zone
        Select Case zone
            Case 0
                faceoffOppDefensiveZone = faceoffOppDefensiveZone + 1
                If gewonnen Then faceoffSucDefensiveZone = faceoffSucDefensiveZone + 1
            Case 1
                faceoffOppNeutralZone = faceoffOppNeutralZone + 1
                If gewonnen Then faceoffSucNeutralZone = faceoffSucNeutralZone + 1
            Case 2
                faceoffOppOffensiveZone = faceoffOppOffensiveZone + 1
                If gewonnen Then faceoffSucOffensiveZone = faceoffSucOffensiveZone + 1
        End Select
        ' The totals are overwritten with the zone sums, so faceoffs counted through addFaceoff
        ' are lost once this runs. An unknown zone adds nothing, but it still recomputes the
        ' totals.
        faceoffOpp = faceoffOppDefensiveZone + faceoffOppNeutralZone + faceoffOppOffensiveZone
        faceoffSuccess = faceoffSucDefensiveZone + faceoffSucNeutralZone + faceoffSucOffensiveZone
    End Sub
    ''' <summary>
    ''' value is the number of penalty minutes. The penalty count always rises by exactly one,
    ''' whatever the minutes.
    ''' </summary>
    Public Sub addPenalty(value As Integer)
        ' penaltyMinutes simply adds value, so 0 leaves it unchanged and a negative value lowers
        ' it.
        numberOfPenalties = numberOfPenalties + 1
        penaltyMinutes = penaltyMinutes + value

    End Sub
    ''' <summary>
    ''' Only hitsClean moves here. Apart from the reset, no method of this class changes
    ''' hitsPenalty.
    ''' </summary>
    Public Sub addHit()
        hitsClean = hitsClean + 1
    End Sub
    Public Sub addHitTaken()
        hitsTaken = hitsTaken + 1
    End Sub
    Public Sub addBlockedAsDefender()
        shotsBlockedAsDefender = shotsBlockedAsDefender + 1
    End Sub
    ''' <summary>
    ''' Jerseys are compared as "00"-padded strings, so 0–99 sort numerically, but 100 ("100") sorts
    ''' between 10 and 11. A non-player argument throws InvalidCastException, and Nothing throws
    ''' NullReferenceException.
    ''' </summary>
    Public Function CompareTo(ByVal obj As Object) As Integer Implements System.IComparable.CompareTo
        ' DirectCast performs no conversion, so it accepts only a clsSinglePlayer or a type
        ' derived from it.
        Dim otherplayer As clsSinglePlayer = DirectCast(obj, clsSinglePlayer)
        ' For example, jersey 7 becomes "07" and 12 stays "12", so "07" sorts before "12" just as
        ' 7 comes before 12.
        Dim t1 As String = playerJerseyNr.ToString("00")
        Dim t2 As String = otherplayer.playerJerseyNr.ToString("00")
        ' Equal jersey numbers return 0, so this comparison gives players who share a number no
        ' order relative to each other.
        Return String.Compare(t1, t2)
    End Function
    ''' <summary>
    ''' Every text argument is stored as passed, including Nothing. A Nothing captain is later
    ''' turned into "" by playerdata.
    ''' </summary>
    Public Sub New(ByVal id As String, ByVal jerseynr As Integer, ByVal lastname As String, ByVal firstname As String, ByVal captain As String, ByVal position As String, ByVal line As String)
        ' A non-numeric id throws InvalidCastException. CInt also rounds fractional text instead
        ' of rejecting it.
        Me.playerid = CInt(id)
        Me.playerJerseyNr = jerseynr
        Me.lastName = lastname
        Me.firstName = firstname
        Me.captain = captain
        Me.positionAsString = position
        If IsNumeric(line) Then
            LineupLine = CInt(line)
        Else : LineupLine = 1
        End If
    End Sub
    ''' <summary>
    ''' Every member stays at its type default (0, False, Nothing, Date.MinValue), so playerdata on
    ''' such an object returns "" until positionAsString, lastName and firstName are set.
    ''' </summary>
    Public Sub New()
    End Sub
End Class
