Imports System.Runtime.Serialization

''' <summary>
''' Data-containerclass for from the timecontroller transfered data
''' </summary>
<Serializable()> <DataContract()>
Public Class clsTeam

    <DataMember()>
    Public isHomeTeam As Boolean

    <DataMember()>
    Public teamName As String

    <DataMember()>
    Public teamShortName As String

    <DataMember()>
    Public teamNameInternational As String

    <DataMember()>
    Public teamid As String

    <DataMember()>
    Public divisionID As Integer

    <DataMember()>
    Public teamSeasonId As String

#Region "Torverhalten"

    <DataMember()>
    Public goalsPer1 As Integer

    <DataMember()>
    Public goalsPer2 As Integer

    <DataMember()>
    Public goalsPer3 As Integer

    <DataMember()>
    Public goalsPer4 As Integer

    <DataMember()>
    Public goalsPerOVT As Integer

    <DataMember()>
    Public goalsgws As Integer

    Dim _goalstotal As Integer
    ''' <summary>
    ''' The setter lets the serializer assign the member during deserialization. The getter still
    ''' returns the sum of the deserialized period fields.
    ''' </summary>
    <DataMember()>
    Public Property goalsTotal As Integer
        Get
            ' The total is always recomputed from the per-period fields, including goalsgws, so it
            ' cannot disagree with its parts. For example, 1 + 0 + 2 + 0 + 0 + 1 gives 4. A value
            ' assigned through the setter is kept in _goalstotal but never returned here.
            Return goalsPer1 + goalsPer2 + goalsPer3 + goalsPer4 + goalsPerOVT + goalsgws
        End Get
        Set(value As Integer)
            _goalstotal = value
        End Set
    End Property

    ''' <summary>
    ''' UI-Helper to reset the Goals-Variables
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub resetGoals()
        goalsPer1 = 0
        goalsPer2 = 0
        goalsPer3 = 0
        goalsPer4 = 0
        goalsPerOVT = 0
        goalsgws = 0
    End Sub

    ''' <summary>
    ''' UI-Helper to add a Goal in a certain Period
    ''' </summary>
    ''' <param name="period"></param>
    ''' <remarks></remarks>
    Public Sub addGoal(period As Integer)
        ' Period codes are 1 to 4 for regular periods, any code from 11 to 98 for overtime (all
        ' collected in goalsPerOVT), and 99 for goalsgws. Any other code, such as 0, 5 to 10 or a
        ' negative number, is ignored without error.
        Select Case period
            Case 1
                goalsPer1 += 1
            Case 2
                goalsPer2 += 1
            Case 3
                goalsPer3 += 1
            Case 4
                goalsPer4 += 1
            Case 11 To 98
                goalsPerOVT += 1
            Case 99
                goalsgws += 1
        End Select
    End Sub

#End Region

#Region "Schüsse auf Tor"

    <DataMember()>
    Public shotsOnGoalPer1 As Integer

    <DataMember()>
    Public shotsOnGoalPer2 As Integer

    <DataMember()>
    Public shotsOnGoalPer3 As Integer

    <DataMember()>
    Public shotsOnGoalPer4 As Integer

    <DataMember()>
    Public shotsOnGoalPerOVT As Integer

    <DataMember()>
    Public shotsOnGoalGWS As Integer


    ''' <summary>
    ''' This property has no backing field and an empty setter, so it always reports the sum of the
    ''' six period fields, before and after deserialization.
    ''' </summary>
    <DataMember()>
    Public Property shotsOnGoalTotal As Integer
        Get
            Return shotsOnGoalPer1 + shotsOnGoalPer2 + shotsOnGoalPer3 + shotsOnGoalPer4 + shotsOnGoalPerOVT + shotsOnGoalGWS
        End Get
        Set(value As Integer)

        End Set
    End Property

    ''' <summary>
    ''' UI-Helper to reset the "Schüsse auf Tor"-Variables
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub resetSOG()
        shotsOnGoalPer1 = 0
        shotsOnGoalPer2 = 0
        shotsOnGoalPer3 = 0
        shotsOnGoalPer4 = 0
        shotsOnGoalPerOVT = 0
        shotsOnGoalGWS = 0
        ' The period fields above are already zero, so the total is zero at this point. The
        ' assignment itself does not change what the getter returns.
        shotsOnGoalTotal = 0
    End Sub

    ''' <summary>
    ''' UI-Helper to add a Shot on Goal in a certain Period
    ''' </summary>
    ''' <param name="period"></param>
    ''' <remarks></remarks>
    Public Sub addSOG(period As Integer)
        ' The period codes match addGoal: 1 to 4, then 11 to 98 for overtime and 99 for
        ' shotsOnGoalGWS. Any other code is ignored.
        Select Case period
            Case 1
                shotsOnGoalPer1 += 1
            Case 2
                shotsOnGoalPer2 += 1
            Case 3
                shotsOnGoalPer3 += 1
            Case 4
                shotsOnGoalPer4 += 1
            Case 11 To 98
                shotsOnGoalPerOVT += 1
            Case 99
                shotsOnGoalGWS += 1
        End Select
    End Sub

#End Region

#Region "Anspiele"
    <DataMember()>
    Public PowerplaySuccess As Integer

    <DataMember()>
    Public PowerPlayOpp As Integer

    <DataMember()>
    Public ShorthandedSuccess As Integer

    <DataMember()>
    Public ShorthandedOpp As Integer

    <DataMember()>
    Public FaceoffSuccessTotal As Integer

    <DataMember()>
    Public FaceoffOppTotal As Integer

    <DataMember()>
    Public FaceoffSuccessDefZone As Integer

    <DataMember()>
    Public FaceoffOppDefZone As Integer

    <DataMember()>
    Public FaceoffSuccessNeutralZone As Integer

    <DataMember()>
    Public FaceoffOppNeutralZone As Integer

    <DataMember()>
    Public FaceoffSuccessOffZone As Integer

    <DataMember()>
    Public FaceoffOppOffZone As Integer

    ''' <summary>
    ''' UI-Helper to reset the Faceoff-Variables
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub resetFaceoffs()
        FaceoffOppTotal = 0
        FaceoffSuccessTotal = 0
        FaceoffOppDefZone = 0
        FaceoffOppNeutralZone = 0
        FaceoffOppOffZone = 0
        FaceoffSuccessDefZone = 0
        FaceoffSuccessNeutralZone = 0
        FaceoffSuccessOffZone = 0

    End Sub
    ''' <summary>
    ''' This only updates the overall counters. addFaceoffWithZone updates only the zone counters,
    ''' so a faceoff that belongs in both must be passed to both methods.
    ''' </summary>
    Public Sub addFaceoff(gewonnen As Boolean)
        FaceoffOppTotal += 1
        If gewonnen Then
            FaceoffSuccessTotal += 1
        End If
    End Sub
    Public Sub addFaceoffWithZone(zone As Integer, gewonnen As Boolean)
        ' The zone codes are 0 for defensive, 1 for neutral and 2 for offensive. Any other code
        ' changes nothing. A win is counted only together with its opportunity, so success never
        ' exceeds opportunities in a zone.
        Select Case zone
            Case 0 'Verteidigungszone
                FaceoffOppDefZone += 1
                If gewonnen Then FaceoffSuccessDefZone += 1
            Case 1 'Neutrale Zone
                FaceoffOppNeutralZone += 1
                If gewonnen Then FaceoffSuccessNeutralZone += 1
            Case 2 'Angriffszone
                FaceoffOppOffZone += 1
                If gewonnen Then FaceoffSuccessOffZone += 1
        End Select

    End Sub

#End Region

    ''' <summary>
    ''' Anzahl Minuten in Strafe
    ''' </summary>
    ''' <remarks></remarks>
    <DataMember()>
    Public PIMPer1 As Integer

    <DataMember()>
    Public PIMPer2 As Integer

    <DataMember()>
    Public PIMPer3 As Integer

    <DataMember()>
    Public PIMPer4 As Integer

    <DataMember()>
    Public PIMPerOVT As Integer

    Dim _PIMtotal As Integer
    <DataMember()>
    Public Property PIMTotal As Integer
        Get
            ' Penalty minutes have no 99 bucket, so the total covers periods 1 to 4 and overtime
            ' only.
            Return PIMPer1 + PIMPer2 + PIMPer3 + PIMPer4 + PIMPerOVT
        End Get
        Set(value As Integer)
            _PIMtotal = value
        End Set
    End Property

    ''' <summary>
    ''' in Sekunden
    ''' </summary>
    ''' <remarks></remarks>
    <DataMember()>
    Public timeLeading As Integer

    ''' <summary>
    ''' in Sekunden
    ''' </summary>
    ''' <remarks></remarks>
    <DataMember()>
    Public timeTied As Integer

    ''' <summary>
    ''' in Sekunden
    ''' </summary>
    ''' <remarks></remarks>
    <DataMember()>
    Public timeTrailing As Integer

    ''' <summary>
    ''' in Sekunden
    ''' </summary>
    ''' <remarks></remarks>
    <DataMember()>
    Public TimeOnPowerplay As Integer

    ''' <summary>
    ''' in Sekunden
    ''' </summary>
    ''' <remarks></remarks>
    <DataMember()>
    Public TimeNotScored As Integer

    <DataMember()>
    Public TimeOnPowerplaySeason As Integer

    <DataMember()>
    Public TimeNotScoredSeason As Integer

    <DataMember()>
    Public TimeTillPowerplaySuccessAvg As Integer

    ''' <summary>
    ''' gespeicherte Timeoutzeit (1st timeout=1 ... 2nd TO=2, else 0)
    ''' </summary>
    ''' <remarks></remarks>
    <DataMember()>
    Public timeoutTakenAt As Integer

    <DataMember()>
    Public icingsCommitted As Integer

    ''' <summary>
    ''' Anzahl von Abseits
    ''' </summary>
    ''' <remarks></remarks>
    <DataMember()>
    Public offsidesCommitted As Integer

    ''' <summary>
    ''' time in offensive zone in milliseconds
    ''' </summary>
    ''' <remarks></remarks>
    <DataMember()>
    Public timeInOffensiveZoneInMilliSec As Integer

    ''' <summary>
    ''' time in neutral zone in milliseconds
    ''' </summary>
    ''' <remarks></remarks>
    <DataMember()>
    Public timeInNeutralZoneInMilliSec As Integer

    ''' <summary>
    ''' time in defensive zone in milliseconds
    ''' </summary>
    ''' <remarks></remarks>
    <DataMember()>
    Public timeInDefensiveZoneInMilliSec As Integer

    ''' <summary>
    ''' foreground color
    ''' </summary>
    ''' <remarks></remarks>

    <DataMember()>
    Public colorFGred As Integer

    <DataMember()>
    Public colorFGgreen As Integer

    <DataMember()>
    Public colorFGblue As Integer


    ''' <summary>
    ''' background color
    ''' </summary>
    ''' <remarks></remarks>

    <DataMember()>
    Public colorBGred As Integer

    <DataMember()>
    Public colorBGgreen As Integer

    <DataMember()>
    Public colorBGblue As Integer


    <DataMember()>
    Public durationSinceLastShotOnGoalSek As Integer

    ''' <summary>
    ''' timestamps - CSV- coded (UnixMilliseconds), beginning with the latest
    ''' </summary>
    ''' <remarks></remarks>
    <DataMember()>
    Public shotsOnGoalInLast20MinutesCSV As String = ""

End Class

''' <summary>
''' Data-containerclass for from the timecontroller transfered data (in CompleteGameReport)
''' </summary>
<Serializable()> <DataContract()>
Public Class clsThreeStars

    ''' <summary>
    ''' between 1 and 99
    ''' </summary>
    ''' <remarks></remarks>
    <DataMember()>
    Public firstStarJerseyNr As Integer

    ''' <summary>
    ''' A star is identified by jersey number plus team side, because both teams can use the same
    ''' number.
    ''' </summary>
    <DataMember()>
    Public firstStarIsHomeTeam As Boolean

    ''' <summary>
    ''' between 1 and 99
    ''' </summary>
    ''' <remarks></remarks>
    <DataMember()>
    Public secondStarJerseyNr As Integer

    <DataMember()>
    Public secondStarIsHomeTeam As Boolean

    ''' <summary>
    ''' between 1 and 99
    ''' </summary>
    ''' <remarks></remarks>
    <DataMember()>
    Public thirdStarJerseyNr As Integer

    <DataMember()>
    Public thirdStarIsHomeTeam As Boolean
End Class

''' <summary>
''' Data-containerclass for the transfer of a complete Game from a timecontroller to the webserver
''' </summary>
<Serializable()> <DataContract()>
Public Class CompleteGameReport

    ''' <summary>
    ''' The initializers and Sub New run only when the object is created in code.
    ''' DataContractSerializer does not call constructors on deserialization, so any list missing
    ''' from the payload arrives as Nothing on the receiving side.
    ''' </summary>
    <DataMember()>
    Public actions As New List(Of clsAction)

    <DataMember()>
    Public gamedata As New clsGamedata

    <DataMember()>
    Public gameOfficials As New List(Of clsGameOfficial)

    <DataMember()>
    Public gameWinningShots As New List(Of clsGameWinningShot)

    <DataMember()>
    Public gkChanges As New List(Of clsGKchange)

    <DataMember()>
    Public goals As New List(Of clsGoal)

    <DataMember()>
    Public penalties As New List(Of clsPenalty)

    <DataMember()>
    Public playersHome As New List(Of clsSinglePlayer)

    <DataMember()>
    Public playersAway As New List(Of clsSinglePlayer)

    <DataMember()>
    Public signature As New clsSignatureBlock

    <DataMember()>
    Public HomeTeam As New clsTeam

    <DataMember()>
    Public AwayTeam As New clsTeam

    <DataMember()>
    Public ThreeStars As New clsThreeStars

    <DataMember()>
    Public puckPositions As New List(Of clsPuckPosition)

    ''' <summary>
    ''' The home and away flags are set once here so the sender does not have to. On deserialization
    ''' both values come from the payload instead.
    ''' </summary>
    Sub New()
        HomeTeam.isHomeTeam = True
        AwayTeam.isHomeTeam = False

    End Sub
End Class

''' <summary>
''' Data-containerclass for the transfer of any encounter from the webserver to the timecontroller
''' </summary>
<DataContract()>
Public Class clsEncounterData
    <DataMember()>
    Public Property encounterID As Integer
    <DataMember()>
    Public Property encounterPhase As String
    <DataMember()>
    Public Property divisionID As Integer
    <DataMember()>
    Public Property longName As String
    <DataMember()>
    Public Property shortName As String
    <DataMember()>
    Public Property posX As Integer
    <DataMember()>
    Public Property posY As Integer
    <DataMember()>
    Public Property bestOf As Integer
    <DataMember()>
    Public Property isDecided As Boolean
    <DataMember()>
    Public Property teamAid As Integer
    <DataMember()>
    Public Property teamBid As Integer
    <DataMember()>
    Public Property power As Boolean
    <DataMember()>
    Public Property gamesWonTeamA As Integer
    <DataMember()>
    Public Property gamesWonTeamB As Integer
End Class

''' <summary>
''' list of all games with loads of informations
''' [DEPRECATED]
''' </summary>
<DataContract()>
<Obsolete> _
Public Class clsAllGames
    'input
    Private _customerID As Integer
    ''' <summary>
    ''' Only members marked DataMember are part of the contract. The ids, the password and the
    ''' lookup lists of this class are never transmitted; only allGames is.
    ''' </summary>
    Private _userPWD As String
    Private _leagueID As Integer

    'algorithmic usable Masterdata
    Private _allTeams As List(Of clsTransferData)
    Private _allDivisions As List(Of clsTransferData)
    Private _allLocations As List(Of clsTransferData)
    Private _allEncounters As List(Of clsTransferData)
    ''' <summary>
    ''' list of all games in database
    ''' </summary>
    ''' <remarks></remarks>
    <DataMember()>
    Public allGames As List(Of clsSingleGame)


    Public Sub New(customerID As Integer, userPWD As String, leagueID As Integer)
        _customerID = customerID
        _userPWD = userPWD
        _leagueID = leagueID

        allGames = New List(Of clsSingleGame)
        allGames.Clear()

        _allTeams = New List(Of clsTransferData)
        _allDivisions = New List(Of clsTransferData)
        _allLocations = New List(Of clsTransferData)
        _allEncounters = New List(Of clsTransferData)

    End Sub

    Public Sub New(customerID As Integer, userPWD As String, leagueID As Integer, datum As String)
        _customerID = customerID
        _userPWD = userPWD
        _leagueID = leagueID

        allGames = New List(Of clsSingleGame)
        allGames.Clear()
        _allTeams = New List(Of clsTransferData)
        _allDivisions = New List(Of clsTransferData)
        _allLocations = New List(Of clsTransferData)
        _allEncounters = New List(Of clsTransferData)
    End Sub

    ''' <summary>
    ''' This is a linear search in which the first entry with a matching id wins. If no id matches,
    ''' it returns a new empty clsTransferData rather than Nothing, so callers can read fields
    ''' without a null check. The same rule holds for the other get...Data functions.
    ''' </summary>
    Private Function getTeamData(id As Integer) As clsTransferData
        For Each td In _allTeams
            If td.id = id Then
                Return td
            End If
        Next
        Return New clsTransferData
    End Function
    Private Function getEncounterData(id As Integer) As clsTransferData
        For Each td In _allEncounters
            If td.id = id Then
                Return td
            End If
        Next
        Return New clsTransferData
    End Function
    Private Function getDivisionData(id As Integer) As clsTransferData
        For Each td In _allDivisions
            If td.id = id Then
                Return td
            End If
        Next
        Return New clsTransferData
    End Function
    Private Function getLocationData(id As Integer) As clsTransferData
        For Each td In _allLocations
            If td.id = id Then
                Return td
            End If
        Next
        Return New clsTransferData
    End Function

End Class

''' <summary>
''' list of all players with loads of informations
''' [DEPRECATED]
''' </summary>
<DataContract()>
<Obsolete> _
Public Class clsAllPlayers
    'input
    Private _customerID As Integer
    Private _userPWD As String
    Private _leagueID As String 'gespeichert wird nur die ersten 3 Ziffern (2 Ziffern für die Liga)
    Private _teamID As String   '4-stellige Seasion-Team-Code (2stellig H-1/A-3, 2 Ziffern für die Liga)
    Private _gameID As String   '3-stellige Game-ID (2stellig H-1/A-3, 2 Ziffern für die Liga)
    Private _seasonLimit As Integer 'on 0, only players played in the last 365 days, on greater than 0 played in the last (seasonLimit)*365 days
    Private _positionLimit As Integer 'number of positions, which can be played, e.g. 3 => Defender is a defender, if he played a defender, a left wing or a right wing, but never played center

    Private _allNations As List(Of clsTransferData) ' All Nations 
    Private _allPersons As List(Of clsTransferData) ' All Players 

    ''' <summary>
    ''' list of all players in database
    ''' </summary>
    ''' <remarks></remarks>
    <DataMember()>
    Public allPlayers As List(Of clsSinglePlayer)


    ''' <summary>
    ''' Mode 0 uses int1 as the team and int2 as the league. Mode 1 uses int1 as the league, int2 as
    ''' the season limit and int3 as the position limit. Any other mode leaves the ids as Nothing
    ''' and the limits at 0. The league id is stored as text.
    ''' </summary>
    Public Sub New(customerID As Integer, userPWD As String, selectionMode As Integer, int1 As Integer, int2 As Integer, int3 As Integer)
        _customerID = customerID
        _userPWD = userPWD
        allPlayers = New List(Of clsSinglePlayer)
        Select Case selectionMode
            Case 0 'set teamID = int1, leagueID = int2
                _teamID = CStr(int1)
                _leagueID = CStr(int2)
            Case 1 'set leagueID = int1, seasonLimit = int2, positionLimit = int3 
                _leagueID = CStr(int1)
                _seasonLimit = int2
                _positionLimit = int3
        End Select

    End Sub

    Public Sub New(customerID As Integer, userPWD As String, selectionMode As Integer, int1 As Integer, int2 As Integer, int3 As Integer, int4 As Integer, int5 As Integer, int6 As Integer)
        _customerID = customerID
        _userPWD = userPWD
        ' This overload creates only allHiPlayers, so allPlayers stays Nothing. allHiPlayers has
        ' no DataMember and is not serialized.
        allHiPlayers = New List(Of clsPlayerHiScore)
        Select Case selectionMode
            Case 1 'only one available up to yet
                _leagueID = CStr(int1) 'leagueid
                _seasonLimit = int2  'seasonLimit not in use
                _positionLimit = int3 ' positionLimit not in use
        End Select

    End Sub

    ''' <summary>
    ''' If no id matches, this returns an empty clsTransferData, never Nothing.
    ''' </summary>
    Private Function getNationData(id As Integer) As clsTransferData
        For Each td In _allNations
            If td.id = id Then
                Return td
            End If
        Next
        Return New clsTransferData
    End Function
    Private Function getPersonData(id As Integer) As clsTransferData
        For Each td In _allPersons
            If td.id = id Then
                Return td
            End If
        Next
        Return New clsTransferData
    End Function

    ''' <summary>
    ''' list of all Hiscore-Players in database
    ''' </summary>
    ''' <remarks></remarks>
    Public allHiPlayers As List(Of clsPlayerHiScore)

End Class

''' <summary>
''' list of all teams with loads of informations
''' [DEPRECATED]
''' </summary>
<DataContract()>
<Obsolete> _
Public Class clsAllTeams
    'interne Verwendung
    Private _customerID As Integer
    Private _userPWD As String
    Private _leagueID As Integer 'leagueID
    Private _divisionID As Integer 'divisionID

    Private _allClubs As List(Of clsTransferData) ' All Clubs for my League
    Private _allNations As List(Of clsTransferData) ' All Nations

    'für Ränge-Variante
    Private _IDToFind As Integer
    ''' <summary>
    ''' This is a match function for List.Find style calls. _IDToFind must be set before each
    ''' search, because the function reads the field rather than taking a parameter.
    ''' </summary>
    Private Function FindID(obj As clsSingleTeam) As Boolean
        If (obj.teamid = _IDToFind) Then
            Return True
        Else
            Return False
        End If
    End Function


    ''' <summary>
    ''' list of all teams in database
    ''' </summary>
    ''' <remarks></remarks>
    <DataMember()>
    Public allTeams As List(Of clsSingleTeam)

    Public Sub New(customerID As Integer, userPWD As String, selectionMode As Integer, int1 As Integer, int2 As Integer, int3 As Integer)
        _customerID = customerID
        _userPWD = userPWD
        allTeams = New List(Of clsSingleTeam)
        Select Case selectionMode
            ' The listed modes all take int1 as the league id, and mode 1 takes it as the division
            ' id. Any other mode leaves both ids at 0.
            Case 0, 2, 3, 10, 12, 13, 20, 22, 23, 30, 32, 33, 40, 42, 43, 50, 52, 53
                '0Neu 2Modifizieren 3Suche 10SingleTeamDetails
                _leagueID = int1
            Case 1
                'all teams in one division: divisionID = int 1
                _divisionID = int1
        End Select

    End Sub

    ''' <summary>
    ''' If no id matches, this returns an empty clsTransferData, never Nothing.
    ''' </summary>
    Private Function getClubData(id As Integer) As clsTransferData
        For Each td In _allClubs
            If td.id = id Then
                Return td
            End If
        Next
        Return New clsTransferData
    End Function
    Private Function getNationData(id As Integer) As clsTransferData
        For Each td In _allNations
            If td.id = id Then
                Return td
            End If
        Next
        Return New clsTransferData
    End Function

End Class
