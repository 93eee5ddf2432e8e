' Declares the WCF contract used by the zennevik2SYTAVIO service reference. It is a set of
' synchronous request-reply operation signatures that a channel turns into SOAP messages,
' dispatching on each Action string and naming message elements after the parameters. Its
' operations and Action strings repeat those of the localWS and zennevik2EBELtest contracts, so
' only the ConfigurationName ties it to its own endpoint in config. Callers supply customerID and
' userPWD as ordinary arguments to every operation except the CALRAFEN calls and
' configureWebservice.
Option Strict On
Option Explicit On


Namespace zennevik2SYTAVIO
    
    ''' <summary>
    ''' The ConfigurationName differs from the other copies of this contract only by its namespace
    ''' prefix. That difference is what lets one config file hold a separate endpoint for each copy
    ''' of the same iLOSwebservice contract.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="zennevik2SYTAVIO.iLOSwebservice")>  _
    Public Interface iLOSwebservice
        
        ''' <summary>
        ''' This query takes only the league filter, while the DateOnly and GameDayOnly variants
        ''' below each add one more argument.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getGamesOfLeague", ReplyAction:="http://tempuri.org/iLOSwebservice/getGamesOfLeagueResponse")>  _
        Function getGamesOfLeague(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer) As clsAllGames
        
        ''' <summary>
        ''' datum is typed String, so a malformed value is not rejected on the client and goes to
        ''' the service as written.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getGamesOfLeagueDateOnly", ReplyAction:="http://tempuri.org/iLOSwebservice/getGamesOfLeagueDateOnlyResponse")>  _
        Function getGamesOfLeagueDateOnly(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal datum As String) As clsAllGames
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getGamesOfLeagueGameDayOnly", ReplyAction:="http://tempuri.org/iLOSwebservice/getGamesOfLeagueGameDayOnlyResponse")>  _
        Function getGamesOfLeagueGameDayOnly(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal gameday As Integer) As clsSingleGameQuick()
        
        ''' <summary>
        ''' getTeamsOfLeague and getLeagueStandings both return clsAllTeams, but one is keyed by
        ''' leagueID and the other by divisionID. Both are plain Integers, so the compiler cannot
        ''' tell them apart.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getTeamsOfLeague", ReplyAction:="http://tempuri.org/iLOSwebservice/getTeamsOfLeagueResponse")>  _
        Function getTeamsOfLeague(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer) As clsAllTeams
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getTeamsOfLeagueSortable", ReplyAction:="http://tempuri.org/iLOSwebservice/getTeamsOfLeagueSortableResponse")>  _
        Function getTeamsOfLeagueSortable(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal selectionMode As Integer) As clsAllTeams
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getLeagueStandings", ReplyAction:="http://tempuri.org/iLOSwebservice/getLeagueStandingsResponse")>  _
        Function getLeagueStandings(ByVal customerID As Integer, ByVal userPWD As String, ByVal divisionID As Integer) As clsAllTeams
        
        ''' <summary>
        ''' This returns a clsSingleTeam array, not the clsAllTeams wrapper that getLeagueStandings
        ''' returns.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getLeagueTable", ReplyAction:="http://tempuri.org/iLOSwebservice/getLeagueTableResponse")>  _
        Function getLeagueTable(ByVal customerID As Integer, ByVal userPWD As String, ByVal divisionID As Integer, ByVal gameday As Integer, ByVal AllHomeAway As Integer, ByVal compareDay As Integer) As clsSingleTeam()
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getLeagueTableFromToGameday", ReplyAction:="http://tempuri.org/iLOSwebservice/getLeagueTableFromToGamedayResponse")>  _
        Function getLeagueTableFromToGameday(ByVal customerID As Integer, ByVal userPWD As String, ByVal divisionID As Integer, ByVal gamedayFrom As Integer, ByVal gamedayTo As Integer, ByVal AllHomeAway As Integer) As clsSingleTeam()
        
        ''' <summary>
        ''' The reply is an Integer, so reading it never needs a Nothing check, unlike every class
        ''' or array reply in this contract.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/lastCompletedGameDay", ReplyAction:="http://tempuri.org/iLOSwebservice/lastCompletedGameDayResponse")>  _
        Function lastCompletedGameDay(ByVal customerID As Integer, ByVal userPWD As String, ByVal divisionID As Integer) As Integer
        
        ''' <summary>
        ''' teamID follows leagueID and both are Integer, so reversing them compiles and silently
        ''' queries a different league and team pairing.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getPlayersOfTeamOfLeague", ReplyAction:="http://tempuri.org/iLOSwebservice/getPlayersOfTeamOfLeagueResponse")>  _
        Function getPlayersOfTeamOfLeague(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal teamID As Integer) As clsAllPlayers
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getCALRAFEN", ReplyAction:="http://tempuri.org/iLOSwebservice/getCALRAFENResponse")>  _
        Function getCALRAFEN() As CompleteGameReport
        
        ''' <summary>
        ''' This has the same CompleteGameReport reply as getCALRAFEN with one Integer gametimeSek
        ''' added, and no customerID or userPWD is sent.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getCALRAFENAtGameTimeSek", ReplyAction:="http://tempuri.org/iLOSwebservice/getCALRAFENAtGameTimeSekResponse")>  _
        Function getCALRAFENAtGameTimeSek(ByVal gametimeSek As Integer) As CompleteGameReport
        
        ''' <summary>
        ''' This is the only operation whose argument is a complex object rather than plain values,
        ''' and the Boolean reply is all the contract reports back.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/uploadCALRAFEN", ReplyAction:="http://tempuri.org/iLOSwebservice/uploadCALRAFENResponse")>  _
        Function uploadCALRAFEN(ByVal calrafen As CompleteGameReport) As Boolean
        
        ''' <summary>
        ''' showPlayersWithZeroGames is an Integer rather than a Boolean, so the client imposes no
        ''' 0-or-1 range on it.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getPlayersHiScores", ReplyAction:="http://tempuri.org/iLOSwebservice/getPlayersHiScoresResponse")>  _
        Function getPlayersHiScores(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal seasonLimit As Integer, ByVal positionLimit As Integer, ByVal showPlayersWithZeroGames As Integer) As clsPlayerHiScore()
        
        ''' <summary>
        ''' No leagueID appears here, unlike getPlayersHiScoresSorted, so seasonLimit and
        ''' positionLimit follow directly after userPWD.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getPlayersSYTAVIOHiScoresSorted", ReplyAction:="http://tempuri.org/iLOSwebservice/getPlayersSYTAVIOHiScoresSortedResponse")>  _
        Function getPlayersSYTAVIOHiScoresSorted(ByVal customerID As Integer, ByVal userPWD As String, ByVal seasonLimit As Integer, ByVal positionLimit As Integer, ByVal showPlayersWithZeroGames As Integer, ByVal sortParam As Integer) As clsPlayerHiScore()
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getPlayersHiScoresSorted", ReplyAction:="http://tempuri.org/iLOSwebservice/getPlayersHiScoresSortedResponse")>  _
        Function getPlayersHiScoresSorted(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal seasonLimit As Integer, ByVal positionLimit As Integer, ByVal showPlayersWithZeroGames As Integer, ByVal sortParam As Integer) As clsPlayerHiScore()
        
        ''' <summary>
        ''' This looks up one game by gameID alone, with no league or division argument, and answers
        ''' with a full clsSingleGame rather than the quick variant.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getOnlineScoringData", ReplyAction:="http://tempuri.org/iLOSwebservice/getOnlineScoringDataResponse")>  _
        Function getOnlineScoringData(ByVal customerID As Integer, ByVal userPWD As String, ByVal gameID As Integer) As clsSingleGame
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getFeverValues", ReplyAction:="http://tempuri.org/iLOSwebservice/getFeverValuesResponse")>  _
        Function getFeverValues(ByVal customerID As Integer, ByVal userPWD As String, ByVal divID As Integer, ByVal AllHomeAway As Integer) As clsSingleTeamFeverValues()
        
        ''' <summary>
        ''' Of the three values two are Strings, and nothing here restricts their content or length
        ''' before they are sent.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/configureWebservice", ReplyAction:="http://tempuri.org/iLOSwebservice/configureWebserviceResponse")>  _
        Function configureWebservice(ByVal lesen As Boolean, ByVal daten As String, ByVal code As String) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getSinglePlayerDataSYTAVIO", ReplyAction:="http://tempuri.org/iLOSwebservice/getSinglePlayerDataSYTAVIOResponse")>  _
        Function getSinglePlayerDataSYTAVIO(ByVal customerID As Integer, ByVal userPWD As String, ByVal seasonID As Integer, ByVal pid As Integer) As clsPlayerHiScore
        
        ''' <summary>
        ''' getSinglePlayerDataSYTAVIO takes a seasonID, but this takes leagueID and seasonLimit
        ''' before pid. Both return one clsPlayerHiScore.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getSinglePlayerDataTopscorer", ReplyAction:="http://tempuri.org/iLOSwebservice/getSinglePlayerDataTopscorerResponse")>  _
        Function getSinglePlayerDataTopscorer(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal seasonLimit As Integer, ByVal pid As Integer) As clsPlayerHiScore
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getEncounterData", ReplyAction:="http://tempuri.org/iLOSwebservice/getEncounterDataResponse")>  _
        Function getEncounterData(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal encounterPhase As String) As clsEncounterData()
        
        ''' <summary>
        ''' This has the same four parameter types as getGamesFromEncounter below. Only the return
        ''' type tells them apart: one clsEncounterData here versus a clsSingleGameQuick array
        ''' there.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getSingleEncounterData", ReplyAction:="http://tempuri.org/iLOSwebservice/getSingleEncounterDataResponse")>  _
        Function getSingleEncounterData(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal encounterID As Integer) As clsEncounterData
        
        ''' <summary>
        ''' Calling this against a server that lacks the matching Action fails with a fault rather
        ''' than returning an empty array.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getGamesFromEncounter", ReplyAction:="http://tempuri.org/iLOSwebservice/getGamesFromEncounterResponse")>  _
        Function getGamesFromEncounter(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal encounterID As Integer) As clsSingleGameQuick()
    End Interface
End Namespace
