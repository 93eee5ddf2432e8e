' Defines the WCF service contract for the zennevik2EBELtest service reference: a synchronous
' request-reply interface whose methods only describe messages. A channel created for it
' serializes each argument into an element named after its parameter and selects the server
' operation by the Action string. The operations and Action strings match those of the localWS
' contract, so the same server-side iLOSwebservice can answer either one. Only the
' namespace-qualified ConfigurationName decides which endpoint is used. The customerID and userPWD
' pair travels as ordinary arguments on every operation except the CALRAFEN calls and
' configureWebservice.
Option Strict On
Option Explicit On


Namespace zennevik2EBELtest
    
    ''' <summary>
    ''' This is generated code, so manual changes disappear when the service reference is refreshed.
    ''' The application config must list "zennevik2EBELtest.iLOSwebservice" as an endpoint
    ''' contract, because that string is how this proxy locates its address and binding.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="zennevik2EBELtest.iLOSwebservice")>  _
    Public Interface iLOSwebservice
        
        ''' <summary>
        ''' Parameter names are part of the wire format. Renaming customerID, userPWD or leagueID
        ''' here changes the element names sent, and the service no longer receives those values.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getGamesOfLeague", ReplyAction:="http://tempuri.org/iLOSwebservice/getGamesOfLeagueResponse")>  _
        Function getGamesOfLeague(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer) As clsAllGames
        
        ''' <summary>
        ''' The date goes over as a String, not a DateTime, so the client does no culture or time
        ''' zone conversion and the caller must format it as the service expects.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getGamesOfLeagueDateOnly", ReplyAction:="http://tempuri.org/iLOSwebservice/getGamesOfLeagueDateOnlyResponse")>  _
        Function getGamesOfLeagueDateOnly(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal datum As String) As clsAllGames
        
        ''' <summary>
        ''' Like getGamesOfLeague this filters by leagueID, but it adds an Integer gameday and
        ''' answers with an array instead of a clsAllGames wrapper.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getGamesOfLeagueGameDayOnly", ReplyAction:="http://tempuri.org/iLOSwebservice/getGamesOfLeagueGameDayOnlyResponse")>  _
        Function getGamesOfLeagueGameDayOnly(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal gameday As Integer) As clsSingleGameQuick()
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getTeamsOfLeague", ReplyAction:="http://tempuri.org/iLOSwebservice/getTeamsOfLeagueResponse")>  _
        Function getTeamsOfLeague(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer) As clsAllTeams
        
        ''' <summary>
        ''' This adds selectionMode to the getTeamsOfLeague parameters but keeps the clsAllTeams
        ''' return type, so callers can switch between the two without changing how they read the
        ''' reply.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getTeamsOfLeagueSortable", ReplyAction:="http://tempuri.org/iLOSwebservice/getTeamsOfLeagueSortableResponse")>  _
        Function getTeamsOfLeagueSortable(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal selectionMode As Integer) As clsAllTeams
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getLeagueStandings", ReplyAction:="http://tempuri.org/iLOSwebservice/getLeagueStandingsResponse")>  _
        Function getLeagueStandings(ByVal customerID As Integer, ByVal userPWD As String, ByVal divisionID As Integer) As clsAllTeams
        
        ''' <summary>
        ''' The three trailing Integers sit side by side, so a call that swaps them compiles. Named
        ''' arguments guard against that.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getLeagueTable", ReplyAction:="http://tempuri.org/iLOSwebservice/getLeagueTableResponse")>  _
        Function getLeagueTable(ByVal customerID As Integer, ByVal userPWD As String, ByVal divisionID As Integer, ByVal gameday As Integer, ByVal AllHomeAway As Integer, ByVal compareDay As Integer) As clsSingleTeam()
        
        ''' <summary>
        ''' This takes a gamedayFrom and gamedayTo pair where getLeagueTable has a single gameday,
        ''' and it has no compareDay. Both still return clsSingleTeam arrays.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getLeagueTableFromToGameday", ReplyAction:="http://tempuri.org/iLOSwebservice/getLeagueTableFromToGamedayResponse")>  _
        Function getLeagueTableFromToGameday(ByVal customerID As Integer, ByVal userPWD As String, ByVal divisionID As Integer, ByVal gamedayFrom As Integer, ByVal gamedayTo As Integer, ByVal AllHomeAway As Integer) As clsSingleTeam()
        
        ''' <summary>
        ''' Like getLeagueStandings and the league table calls, this is keyed by divisionID rather
        ''' than leagueID. Its Integer reply is a value type and so is never Nothing.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/lastCompletedGameDay", ReplyAction:="http://tempuri.org/iLOSwebservice/lastCompletedGameDayResponse")>  _
        Function lastCompletedGameDay(ByVal customerID As Integer, ByVal userPWD As String, ByVal divisionID As Integer) As Integer
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getPlayersOfTeamOfLeague", ReplyAction:="http://tempuri.org/iLOSwebservice/getPlayersOfTeamOfLeagueResponse")>  _
        Function getPlayersOfTeamOfLeague(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal teamID As Integer) As clsAllPlayers
        
        ''' <summary>
        ''' This is the only parameterless operation, so the server alone decides which
        ''' CompleteGameReport it returns.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getCALRAFEN", ReplyAction:="http://tempuri.org/iLOSwebservice/getCALRAFENResponse")>  _
        Function getCALRAFEN() As CompleteGameReport
        
        ''' <summary>
        ''' gametimeSek is passed as a bare Integer with no unit or range check, so any value
        ''' reaches the service unchanged.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getCALRAFENAtGameTimeSek", ReplyAction:="http://tempuri.org/iLOSwebservice/getCALRAFENAtGameTimeSekResponse")>  _
        Function getCALRAFENAtGameTimeSek(ByVal gametimeSek As Integer) As CompleteGameReport
        
        ''' <summary>
        ''' The report object is serialized in full into the request. A large report can exceed the
        ''' receiving side's configured message size quota.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/uploadCALRAFEN", ReplyAction:="http://tempuri.org/iLOSwebservice/uploadCALRAFENResponse")>  _
        Function uploadCALRAFEN(ByVal calrafen As CompleteGameReport) As Boolean
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getPlayersHiScores", ReplyAction:="http://tempuri.org/iLOSwebservice/getPlayersHiScoresResponse")>  _
        Function getPlayersHiScores(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal seasonLimit As Integer, ByVal positionLimit As Integer, ByVal showPlayersWithZeroGames As Integer) As clsPlayerHiScore()
        
        ''' <summary>
        ''' Unlike getPlayersHiScoresSorted below, this variant has no leagueID, so its third
        ''' argument is seasonLimit.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getPlayersSYTAVIOHiScoresSorted", ReplyAction:="http://tempuri.org/iLOSwebservice/getPlayersSYTAVIOHiScoresSortedResponse")>  _
        Function getPlayersSYTAVIOHiScoresSorted(ByVal customerID As Integer, ByVal userPWD As String, ByVal seasonLimit As Integer, ByVal positionLimit As Integer, ByVal showPlayersWithZeroGames As Integer, ByVal sortParam As Integer) As clsPlayerHiScore()
        
        ''' <summary>
        ''' Every parameter except userPWD is an Integer, so nothing but the caller checks that the
        ''' seven arguments arrive in the right order.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getPlayersHiScoresSorted", ReplyAction:="http://tempuri.org/iLOSwebservice/getPlayersHiScoresSortedResponse")>  _
        Function getPlayersHiScoresSorted(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal seasonLimit As Integer, ByVal positionLimit As Integer, ByVal showPlayersWithZeroGames As Integer, ByVal sortParam As Integer) As clsPlayerHiScore()
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getOnlineScoringData", ReplyAction:="http://tempuri.org/iLOSwebservice/getOnlineScoringDataResponse")>  _
        Function getOnlineScoringData(ByVal customerID As Integer, ByVal userPWD As String, ByVal gameID As Integer) As clsSingleGame
        
        ''' <summary>
        ''' The division key is named divID here. AllHomeAway has the same name and type as in the
        ''' league table calls.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getFeverValues", ReplyAction:="http://tempuri.org/iLOSwebservice/getFeverValuesResponse")>  _
        Function getFeverValues(ByVal customerID As Integer, ByVal userPWD As String, ByVal divID As Integer, ByVal AllHomeAway As Integer) As clsSingleTeamFeverValues()
        
        ''' <summary>
        ''' This takes a Boolean lesen and two Strings, daten and code, none of which the client
        ''' validates before sending, and it returns a String.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/configureWebservice", ReplyAction:="http://tempuri.org/iLOSwebservice/configureWebserviceResponse")>  _
        Function configureWebservice(ByVal lesen As Boolean, ByVal daten As String, ByVal code As String) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getSinglePlayerDataSYTAVIO", ReplyAction:="http://tempuri.org/iLOSwebservice/getSinglePlayerDataSYTAVIOResponse")>  _
        Function getSinglePlayerDataSYTAVIO(ByVal customerID As Integer, ByVal userPWD As String, ByVal seasonID As Integer, ByVal pid As Integer) As clsPlayerHiScore
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getSinglePlayerDataTopscorer", ReplyAction:="http://tempuri.org/iLOSwebservice/getSinglePlayerDataTopscorerResponse")>  _
        Function getSinglePlayerDataTopscorer(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal seasonLimit As Integer, ByVal pid As Integer) As clsPlayerHiScore
        
        ''' <summary>
        ''' encounterPhase is a String filter. getSingleEncounterData below instead picks one
        ''' encounter by its Integer encounterID and returns a single clsEncounterData rather than
        ''' an array.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getEncounterData", ReplyAction:="http://tempuri.org/iLOSwebservice/getEncounterDataResponse")>  _
        Function getEncounterData(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal encounterPhase As String) As clsEncounterData()
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getSingleEncounterData", ReplyAction:="http://tempuri.org/iLOSwebservice/getSingleEncounterDataResponse")>  _
        Function getSingleEncounterData(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal encounterID As Integer) As clsEncounterData
        
        ''' <summary>
        ''' Any operation added after this one needs a matching Action on the server, or calls to it
        ''' come back as a fault.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getGamesFromEncounter", ReplyAction:="http://tempuri.org/iLOSwebservice/getGamesFromEncounterResponse")>  _
        Function getGamesFromEncounter(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal encounterID As Integer) As clsSingleGameQuick()
    End Interface
End Namespace
