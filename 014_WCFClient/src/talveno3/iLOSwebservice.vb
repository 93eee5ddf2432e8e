' Declares the WCF service contract for the league web service. Each member is a synchronous
' request-reply operation, so a caller blocks until the reply or a fault arrives. Most operations
' take customerID and userPWD first, followed by league, division, team, player or encounter
' selectors. The game-report operations and configureWebservice take neither. ConfigurationName
' ties the contract to endpoint entries in configuration, from which a ClientBase proxy or
' ChannelFactory builds a channel of this interface.
Option Strict On
Option Explicit On


Namespace talveno3
    
    ''' <summary>
    ''' ConfigurationName must equal the contract attribute of an endpoint element, otherwise
    ''' proxies built for this contract find no endpoint.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="talveno3.iLOSwebservice")>  _
    Public Interface iLOSwebservice
        
        ''' <summary>
        ''' Each Action joins the contract namespace, the interface name and the operation name, and
        ''' each ReplyAction adds Response. The service dispatches on Action, so an Action edited
        ''' here no longer reaches the intended operation.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getGamesOfLeague", ReplyAction:="http://tempuri.org/iLOSwebservice/getGamesOfLeagueResponse")>  _
        Function getGamesOfLeague(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer) As clsAllGames
        
        ''' <summary>
        ''' datum travels as text, and nothing in the contract fixes its format.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getGamesOfLeagueDateOnly", ReplyAction:="http://tempuri.org/iLOSwebservice/getGamesOfLeagueDateOnlyResponse")>  _
        Function getGamesOfLeagueDateOnly(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal datum As String) As clsAllGames
        
        ''' <summary>
        ''' Parameter names become element names in the request body, so a renamed gameday here
        ''' would no longer be matched by the service.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getGamesOfLeagueGameDayOnly", ReplyAction:="http://tempuri.org/iLOSwebservice/getGamesOfLeagueGameDayOnlyResponse")>  _
        Function getGamesOfLeagueGameDayOnly(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal gameday As Integer) As clsSingleGameQuick()
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getTeamsOfLeague", ReplyAction:="http://tempuri.org/iLOSwebservice/getTeamsOfLeagueResponse")>  _
        Function getTeamsOfLeague(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer) As clsAllTeams
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getTeamsOfLeagueSortable", ReplyAction:="http://tempuri.org/iLOSwebservice/getTeamsOfLeagueSortableResponse")>  _
        Function getTeamsOfLeagueSortable(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal selectionMode As Integer) As clsAllTeams
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getLeagueStandings", ReplyAction:="http://tempuri.org/iLOSwebservice/getLeagueStandingsResponse")>  _
        Function getLeagueStandings(ByVal customerID As Integer, ByVal userPWD As String, ByVal divisionID As Integer) As clsAllTeams
        
        ''' <summary>
        ''' gameday, AllHomeAway and compareDay are all Integer, so the compiler cannot catch them
        ''' being swapped at a call site.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getLeagueTable", ReplyAction:="http://tempuri.org/iLOSwebservice/getLeagueTableResponse")>  _
        Function getLeagueTable(ByVal customerID As Integer, ByVal userPWD As String, ByVal divisionID As Integer, ByVal gameday As Integer, ByVal AllHomeAway As Integer, ByVal compareDay As Integer) As clsSingleTeam()
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getLeagueTableFromToGameday", ReplyAction:="http://tempuri.org/iLOSwebservice/getLeagueTableFromToGamedayResponse")>  _
        Function getLeagueTableFromToGameday(ByVal customerID As Integer, ByVal userPWD As String, ByVal divisionID As Integer, ByVal gamedayFrom As Integer, ByVal gamedayTo As Integer, ByVal AllHomeAway As Integer) As clsSingleTeam()
        
        ''' <summary>
        ''' Returns an Integer rather than an object, so the reply cannot be Nothing.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/lastCompletedGameDay", ReplyAction:="http://tempuri.org/iLOSwebservice/lastCompletedGameDayResponse")>  _
        Function lastCompletedGameDay(ByVal customerID As Integer, ByVal userPWD As String, ByVal divisionID As Integer) As Integer
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getPlayersOfTeamOfLeague", ReplyAction:="http://tempuri.org/iLOSwebservice/getPlayersOfTeamOfLeagueResponse")>  _
        Function getPlayersOfTeamOfLeague(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal teamID As Integer) As clsAllPlayers
        
        ''' <summary>
        ''' Has no parameters, so the request body is an empty wrapper, while the reply is a full
        ''' CompleteGameReport.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getCALRAFEN", ReplyAction:="http://tempuri.org/iLOSwebservice/getCALRAFENResponse")>  _
        Function getCALRAFEN() As CompleteGameReport
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getCALRAFENAtGameTimeSek", ReplyAction:="http://tempuri.org/iLOSwebservice/getCALRAFENAtGameTimeSekResponse")>  _
        Function getCALRAFENAtGameTimeSek(ByVal gametimeSek As Integer) As CompleteGameReport
        
        ''' <summary>
        ''' Not marked one-way, so the upload waits for the Boolean reply and service faults reach
        ''' the caller.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/uploadCALRAFEN", ReplyAction:="http://tempuri.org/iLOSwebservice/uploadCALRAFENResponse")>  _
        Function uploadCALRAFEN(ByVal calrafen As CompleteGameReport) As Boolean
        
        ''' <summary>
        ''' seasonLimit, positionLimit and showPlayersWithZeroGames are Integer, so any value can be
        ''' sent; the contract states no range for them.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getPlayersHiScores", ReplyAction:="http://tempuri.org/iLOSwebservice/getPlayersHiScoresResponse")>  _
        Function getPlayersHiScores(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal seasonLimit As Integer, ByVal positionLimit As Integer, ByVal showPlayersWithZeroGames As Integer) As clsPlayerHiScore()
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getPlayersSYTAVIOHiScoresSorted", ReplyAction:="http://tempuri.org/iLOSwebservice/getPlayersSYTAVIOHiScoresSortedResponse")>  _
        Function getPlayersSYTAVIOHiScoresSorted(ByVal customerID As Integer, ByVal userPWD As String, ByVal seasonLimit As Integer, ByVal positionLimit As Integer, ByVal showPlayersWithZeroGames As Integer, ByVal sortParam As Integer) As clsPlayerHiScore()
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getPlayersHiScoresSorted", ReplyAction:="http://tempuri.org/iLOSwebservice/getPlayersHiScoresSortedResponse")>  _
        Function getPlayersHiScoresSorted(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal seasonLimit As Integer, ByVal positionLimit As Integer, ByVal showPlayersWithZeroGames As Integer, ByVal sortParam As Integer) As clsPlayerHiScore()
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getOnlineScoringData", ReplyAction:="http://tempuri.org/iLOSwebservice/getOnlineScoringDataResponse")>  _
        Function getOnlineScoringData(ByVal customerID As Integer, ByVal userPWD As String, ByVal gameID As Integer) As clsSingleGame
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getFeverValues", ReplyAction:="http://tempuri.org/iLOSwebservice/getFeverValuesResponse")>  _
        Function getFeverValues(ByVal customerID As Integer, ByVal userPWD As String, ByVal divID As Integer, ByVal AllHomeAway As Integer) As clsSingleTeamFeverValues()
        
        ''' <summary>
        ''' The only operation that takes a Boolean argument and returns a String, and it has no
        ''' customerID or userPWD.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/configureWebservice", ReplyAction:="http://tempuri.org/iLOSwebservice/configureWebserviceResponse")>  _
        Function configureWebservice(ByVal lesen As Boolean, ByVal daten As String, ByVal code As String) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getSinglePlayerDataSYTAVIO", ReplyAction:="http://tempuri.org/iLOSwebservice/getSinglePlayerDataSYTAVIOResponse")>  _
        Function getSinglePlayerDataSYTAVIO(ByVal customerID As Integer, ByVal userPWD As String, ByVal seasonID As Integer, ByVal pid As Integer) As clsPlayerHiScore
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getSinglePlayerDataTopscorer", ReplyAction:="http://tempuri.org/iLOSwebservice/getSinglePlayerDataTopscorerResponse")>  _
        Function getSinglePlayerDataTopscorer(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal seasonLimit As Integer, ByVal pid As Integer) As clsPlayerHiScore
        
        ''' <summary>
        ''' Selects encounters by the encounterPhase string and returns an array;
        ''' getSingleEncounterData selects one encounter by encounterID instead.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getEncounterData", ReplyAction:="http://tempuri.org/iLOSwebservice/getEncounterDataResponse")>  _
        Function getEncounterData(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal encounterPhase As String) As clsEncounterData()
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getSingleEncounterData", ReplyAction:="http://tempuri.org/iLOSwebservice/getSingleEncounterDataResponse")>  _
        Function getSingleEncounterData(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal encounterID As Integer) As clsEncounterData
        
        ''' <summary>
        ''' Returns clsSingleGameQuick items, the same element type as getGamesOfLeagueGameDayOnly.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getGamesFromEncounter", ReplyAction:="http://tempuri.org/iLOSwebservice/getGamesFromEncounterResponse")>  _
        Function getGamesFromEncounter(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal encounterID As Integer) As clsSingleGameQuick()
    End Interface
End Namespace
