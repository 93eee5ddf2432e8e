' Holds one game's data for the web service as a data contract: only properties marked as data
' members are written and read by the WCF DataContractSerializer. The properties are plain
' auto-properties with no logic. Whatever builds the response fills them, and the object is then
' serialized whole. Most team values come in parallel A and B fields.
Imports System.Runtime.Serialization

<DataContract()>
Public Class clsSingleGame

    ''' <summary>
    ''' These three fields have no DataMember attribute, so they stay out of the serialized contract
    ''' and never reach a client.
    ''' </summary>
    Private _customerID As Integer
    Private _userPWD As String
    Private _leagueID As Integer


    ''' <summary>
    ''' Each data member takes its wire name from the property name as written, casing included, so
    ''' renaming a property changes what callers read. With no Order set, the serializer writes
    ''' members in alphabetical order.
    ''' </summary>
    <DataMember()>
    Public Property gameid As Integer
    <DataMember()>
    Public Property lastchange As String
    <DataMember()>
    Public Property divisionID As Integer
    <DataMember()>
    Public Property divisionIDTeamA As Integer
    <DataMember()>
    Public Property divisionIDTeamB As Integer
    <DataMember()>
    Public Property divisionName As String
    <DataMember()>
    Public Property teamAid As Integer
    <DataMember()>
    Public Property teamBid As Integer
    <DataMember()>
    Public Property teamAseasonalLongName As String
    <DataMember()>
    Public Property teamBseasonalLongName As String
    <DataMember()>
    Public Property teamAseasonalShortName As String
    <DataMember()>
    Public Property teamBseasonalShortName As String
    <DataMember()>
    Public Property locationID As Integer
    <DataMember()>
    Public Property locationName As String
    <DataMember()>
    Public Property gameName As String
    <DataMember()>
    Public Property isSwapped As Boolean
    <DataMember()>
    Public Property goalsA As Integer
    <DataMember()>
    Public Property goalsB As Integer
    <DataMember()>
    Public Property gameStatus As Integer
    <DataMember()>
    Public Property gameStatusAsText As String
    <DataMember()>
    Public Property liveTimeMMSS As String
    <DataMember()>
    Public Property lastOnlineScoringAction As String
    <DataMember()>
    Public Property gameDate As DateTime
    <DataMember()>
    Public Property encounterID As Integer
    <DataMember()>
    Public Property encounterName As String

    '   new Statistics 2.11
    <DataMember()>
    Public Property GWGplayerID As Integer
    <DataMember()>
    Public Property GTGplayerIDTeamA As Integer
    <DataMember()>
    Public Property GTGplayerIDTeamB As Integer
    <DataMember()>
    Public Property gameEndedInPhase As Integer
    <DataMember()>
    Public Property gameEndedInPhaseSTR As String
    <DataMember()>
    Public Property isPlayoff As Boolean
    <DataMember()>
    Public Property isPullgame As Boolean
    <DataMember()>
    Public Property lengthOfPeriod As Integer
    <DataMember()>
    Public Property numberOfPeriods As Integer
    <DataMember()>
    Public Property lengthOfOvertime As Integer
    <DataMember()>
    Public Property numberOfOvertimes As Integer
    <DataMember()>
    Public Property spectators As Integer
    <DataMember()>
    Public Property gameStartedAtLocalTime As DateTime
    <DataMember()>
    Public Property gameEndedAtLocalTime As DateTime
    <DataMember()>
    Public Property isForfeit As Boolean
    <DataMember()>
    Public Property officialComment As String

    <DataMember()>
    Public Property gameday As Integer

    '2.9 on en caso
    <DataMember()>
    Public Property shotsOnGoalperPeriod1ByTeamA As Integer
    ''' <summary>
    ''' Shots are split into periods 1 to 4 plus an overtime field for each team, and no total is
    ''' stored, so a client sums the five; for example, 8+10+7+0+2 gives 27.
    ''' </summary>
    <DataMember()>
    Public Property shotsOnGoalperPeriod2ByTeamA As Integer
    <DataMember()>
    Public Property shotsOnGoalperPeriod3ByTeamA As Integer
    <DataMember()>
    Public Property shotsOnGoalperPeriod4ByTeamA As Integer
    <DataMember()>
    Public Property shotsOnGoalperPeriodOVTByTeamA As Integer
    <DataMember()>
    Public Property shotsOnGoalperPeriod1ByTeamB As Integer
    <DataMember()>
    Public Property shotsOnGoalperPeriod2ByTeamB As Integer
    <DataMember()>
    Public Property shotsOnGoalperPeriod3ByTeamB As Integer
    <DataMember()>
    Public Property shotsOnGoalperPeriod4ByTeamB As Integer
    <DataMember()>
    Public Property shotsOnGoalperPeriodOVTByTeamB As Integer

    <DataMember()>
    Public Property timeTeamALeading As Integer
    <DataMember()>
    Public Property timeTeamBLeading As Integer
    <DataMember()>
    Public Property timeTied As Integer
    <DataMember()>
    Public Property timeTeamATrailing As Integer
    <DataMember()>
    Public Property timeTeamBTrailing As Integer

    ''' <summary>
    ''' Success counts sit beside opportunity counts, but no rate is computed here; 2 successes from
    ''' 5 opportunities must be turned into 40 percent by the client.
    ''' </summary>
    <DataMember()>
    Public Property PowerplayOpportunitiesTeamA As Integer
    <DataMember()>
    Public Property PowerplayOpportunitiesTeamB As Integer
    <DataMember()>
    Public Property PowerplaySuccessTeamA As Integer
    <DataMember()>
    Public Property PowerplaySuccessTeamB As Integer
    <DataMember()>
    Public Property PenaltykillOpportunitiesTeamA As Integer
    <DataMember()>
    Public Property PenaltykillOpportunitiesTeamB As Integer
    <DataMember()>
    Public Property PenaltykillSuccessTeamA As Integer
    <DataMember()>
    Public Property PenaltykillSuccessTeamB As Integer

    ''' <summary>
    ''' Timeout times are strings, so the producer's format passes through unchanged, and an unset
    ''' one is serialized as nil.
    ''' </summary>
    <DataMember()>
    Public Property TimeoutTakenAtGameTimeTeamA As String
    <DataMember()>
    Public Property TimeoutTakenAtGameTimeTeamB As String

    <DataMember()>
    Public Property timeOnPowerplayTotalTeamA As Integer
    <DataMember()>
    Public Property timeOnPowerplayTotalTeamB As Integer
    <DataMember()>
    Public Property timeOnPowerplayAverageTeamA As Integer
    <DataMember()>
    Public Property timeOnPowerplayAverageTeamB As Integer
    <DataMember()>
    Public Property timeShorthandedTotalTeamA As Integer
    <DataMember()>
    Public Property timeShorthandedTotalTeamB As Integer
    <DataMember()>
    Public Property timeShorthandedAverageTeamA As Integer
    <DataMember()>
    Public Property timeShorthandedAverageTeamB As Integer


    ''' <summary>
    ''' The empty constructor leaves every property at its type default: 0 for Integer, Nothing for
    ''' String, False for Boolean and DateTime.MinValue for dates. Those defaults are serialized as
    ''' they are.
    ''' </summary>
    Public Sub New()

    End Sub


End Class
