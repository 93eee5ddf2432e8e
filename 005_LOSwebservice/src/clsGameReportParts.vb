Imports System.Runtime.Serialization

''' <summary>
''' One play-by-play action (shot, faceoff, hit, ...) of a game report.
''' </summary>
<Serializable()> <DataContract()>
Public Class clsAction
    <DataMember()> Public GoalNetAreaAsForward As Integer
    <DataMember()> Public PLAYFIELD_LONGSIDE_METERS As Double
    <DataMember()> Public PLAYFIELD_SHORTSIDE_METERS As Double
    <DataMember()> Public aPlayedLeft As Boolean
    <DataMember()> Public actiontype As String
    <DataMember()> Public displayedtype As String
    <DataMember()> Public gametimeMS As Integer
    <DataMember()> Public goaldistance As String
    <DataMember()> Public hasVideo As Boolean
    <DataMember()> Public id As Integer
    <DataMember()> Public playeridAway As Integer
    <DataMember()> Public playeridHome As Integer
    <DataMember()> Public scoringZoneSeenFromGK As Integer
    <DataMember()> Public shottype As Integer
    <DataMember()> Public subtype As Integer
    <DataMember()> Public team As Integer
    <DataMember()> Public withError As Boolean
    <DataMember()> Public xp As Integer
    <DataMember()> Public yp As Integer
    ' Not sent: kept for the report converters and the strength calculation.
    Public currentScore As String
End Class

''' <summary>
''' The head data of a game report: schedule, venue, period layout and the running clock.
''' </summary>
<Serializable()> <DataContract()>
Public Class clsGamedata
    <DataMember()> Public Attendance As Integer
    <DataMember()> Public PLAYFIELD_LONGSIDE_METERS As Double
    <DataMember()> Public PLAYFIELD_SHORTSIDE_METERS As Double
    <DataMember()> Public RealGameEnd As String
    <DataMember()> Public RealGameStart As String
    <DataMember()> Public ScheduledGameStart As Date
    <DataMember()> Public comment As String
    <DataMember()> Public createdBy As String
    <DataMember()> Public currentGameTime As String
    <DataMember()> Public currentGameTimeAsText As String
    <DataMember()> Public currentPeriod As Integer
    <DataMember()> Public divisionID As Integer
    <DataMember()> Public eventName As String
    <DataMember()> Public gameEndPeriod As Integer
    <DataMember()> Public gameEndTimeSeconds As Integer
    <DataMember()> Public gameTieingGoalPlayerIDAway As Integer
    <DataMember()> Public gameTieingGoalPlayerIDHome As Integer
    <DataMember()> Public gameWinningGoalPlayerIDAway As Integer
    <DataMember()> Public gameWinningGoalPlayerIDHome As Integer
    <DataMember()> Public gameid As Integer
    <DataMember()> Public gamename As String
    <DataMember()> Public getTimestamp As Long
    <DataMember()> Public hasGWS As Boolean
    <DataMember()> Public lastActionGameTimeAsMMSS As String
    <DataMember()> Public overtimeLengthSec As Integer
    <DataMember()> Public overtimeNum As Integer
    <DataMember()> Public periodLengthSec As Integer
    <DataMember()> Public periodNum As Integer
    <DataMember()> Public venueID As Integer
    <DataMember()> Public venueNameOnGR As String
    ' Not sent: kept for the report converters and the strength calculation.
    Public RealStart1 As String
    Public RealStart2 As String
    Public RealStart3 As String
    Public RealStart4 As String
    Public RealStartOT As String
    Public RealStartGWS As String
    Public RealEnd1 As String
    Public RealEnd2 As String
    Public RealEnd3 As String
    Public RealEnd4 As String
    Public RealEndOT As String
    Public RealEndGWS As String
End Class

''' <summary>
''' One game official named on a game report.
''' </summary>
<Serializable()> <DataContract()>
Public Class clsGameOfficial
    <DataMember()> Public functionName As String
    <DataMember()> Public goffNr As String
    <DataMember()> Public goffPwd As String
    <DataMember()> Public personFirstName As String
    <DataMember()> Public personName As String
    <DataMember()> Public personNationOlympic As String
End Class

''' <summary>
''' One shot of a game-winning-shots shootout.
''' </summary>
<Serializable()> <DataContract()>
Public Class clsGameWinningShot
    <DataMember()> Public goalie As Integer
    <DataMember()> Public gwsShotOrder As Integer
    <DataMember()> Public hasScored As Boolean
    <DataMember()> Public id As Integer
    <DataMember()> Public isHomeTeam As Boolean
    <DataMember()> Public player As Integer
End Class

''' <summary>
''' One goalkeeper change: the jerseys in goal from this game second on.
''' </summary>
<Serializable()> <DataContract()>
Public Class clsGKchange
    <DataMember()> Public gametime As Integer
    <DataMember()> Public jerseyNrAway As String
    <DataMember()> Public jerseyNrHome As String
    ' Not sent: kept for the report converters and the strength calculation.
    Public timestamp As Date
End Class

''' <summary>
''' One goal with scorer, assists and the players on ice.
''' </summary>
<Serializable()> <DataContract()>
Public Class clsGoal
    <DataMember()> Public GoalNetAreaAsForward As Integer
    <DataMember()> Public assist2By As Integer
    <DataMember()> Public assistBy As Integer
    <DataMember()> Public extra1 As String
    <DataMember()> Public extra2 As String
    <DataMember()> Public gameStrength As Integer
    <DataMember()> Public gametime As Integer
    <DataMember()> Public goalnr As Integer
    <DataMember()> Public id As Integer
    <DataMember()> Public isEmptyNet As Boolean
    <DataMember()> Public isGTG As Boolean
    <DataMember()> Public isGWG As Boolean
    <DataMember()> Public isOwnGoal As Boolean
    <DataMember()> Public isPShot As Boolean
    <DataMember()> Public np1 As Integer
    <DataMember()> Public np2 As Integer
    <DataMember()> Public np3 As Integer
    <DataMember()> Public np4 As Integer
    <DataMember()> Public np5 As Integer
    <DataMember()> Public np6 As Integer
    <DataMember()> Public playByPlayActionID As Integer
    <DataMember()> Public pp1 As Integer
    <DataMember()> Public pp2 As Integer
    <DataMember()> Public pp3 As Integer
    <DataMember()> Public pp4 As Integer
    <DataMember()> Public pp5 As Integer
    <DataMember()> Public pp6 As Integer
    <DataMember()> Public scoredBy As Integer
    <DataMember()> Public scoredByHomeTeam As Boolean
    <DataMember()> Public scoringDistance As Double
    <DataMember()> Public scoringZoneSeenFromGK As Integer
    <DataMember()> Public shottype As Integer
    ' Not sent: kept for the report converters and the strength calculation.
    Public newScore As String
    Public timestamp As Date
End Class

''' <summary>
''' One penalty; clsGamestrength fills the calc* times and the grouping flags.
''' </summary>
<Serializable()> <DataContract()>
Public Class clsPenalty
    <DataMember()> Public calcEndTime As Integer
    <DataMember()> Public calcStartTime As Integer
    <DataMember()> Public endtime As Integer
    <DataMember()> Public gametime As Integer
    <DataMember()> Public id As Integer
    <DataMember()> Public isHomeTeam As Boolean
    <DataMember()> Public offender As Integer
    <DataMember()> Public penaltyLengthSeconds As Integer
    <DataMember()> Public penaltyType As String
    <DataMember()> Public pim As Integer
    <DataMember()> Public playByPlayActionID As Integer
    <DataMember()> Public servedBy As Integer
    <DataMember()> Public starttime As Integer
    ' Not sent: kept for the report converters and the strength calculation.
    Public alreadyCountedDown As Boolean
    Public alreadyCountedUp As Boolean
    Public hasBeenAdded As Boolean
    Public influencesGS As Boolean
    Public isCoincidentalDown As Boolean
    Public isCoincidentalUp As Boolean
    Public isSearchSource As Boolean
    Public kombiTyp As String
    Public partNr As Integer
    Public stufe As Integer
    Public timestamp As Date
End Class
