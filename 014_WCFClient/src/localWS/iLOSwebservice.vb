' Declares the client-side WCF service contract that a channel or generated proxy uses to call the
' remote iLOSwebservice operations. Each operation is a synchronous request-reply SOAP call that
' blocks until its reply has been deserialized. Every method here is only a signature. The
' serializer turns the parameters into message elements named after them, and the server routes
' the call by the Action string on its attribute. Every operation takes the customerID and userPWD
' pair first, except the CALRAFEN calls and configureWebservice. Option Strict On turns a
' mismatched argument type into a compile error instead of a silent conversion.
Option Strict On
Option Explicit On


Namespace localWS
    
    ''' <summary>
    ''' ConfigurationName is the key the WCF runtime looks up among the endpoint contracts in the
    ''' application config. "localWS.iLOSwebservice" must appear there exactly, or creating a client
    ''' throws because no endpoint is found. The GeneratedCode marker means a service reference
    ''' update rewrites this interface and drops hand edits.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="localWS.iLOSwebservice")>  _
    Public Interface iLOSwebservice
        
        ''' <summary>
        ''' The Action joins the default tempuri namespace, the contract name iLOSwebservice and the
        ''' operation name with slashes, and ReplyAction appends Response. The server dispatches on
        ''' this string, so changing it on only one side makes the call fail with a fault instead of
        ''' reaching getGamesOfLeague.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getGamesOfLeague", ReplyAction:="http://tempuri.org/iLOSwebservice/getGamesOfLeagueResponse")>  _
        Function getGamesOfLeague(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer) As clsAllGames
        
        ''' <summary>
        ''' datum travels as a plain String, so the client neither checks nor converts it, and its
        ''' format is whatever the service accepts.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getGamesOfLeagueDateOnly", ReplyAction:="http://tempuri.org/iLOSwebservice/getGamesOfLeagueDateOnlyResponse")>  _
        Function getGamesOfLeagueDateOnly(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal datum As String) As clsAllGames
        
        ''' <summary>
        ''' getGamesOfLeague wraps its result in clsAllGames, but this returns a bare
        ''' clsSingleGameQuick array. Callers index the reply directly and should test it for
        ''' Nothing first.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getGamesOfLeagueGameDayOnly", ReplyAction:="http://tempuri.org/iLOSwebservice/getGamesOfLeagueGameDayOnlyResponse")>  _
        Function getGamesOfLeagueGameDayOnly(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal gameday As Integer) As clsSingleGameQuick()
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getTeamsOfLeague", ReplyAction:="http://tempuri.org/iLOSwebservice/getTeamsOfLeagueResponse")>  _
        Function getTeamsOfLeague(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer) As clsAllTeams
        
        ''' <summary>
        ''' selectionMode is an Integer the client passes through unchanged, with no range check on
        ''' this side.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getTeamsOfLeagueSortable", ReplyAction:="http://tempuri.org/iLOSwebservice/getTeamsOfLeagueSortableResponse")>  _
        Function getTeamsOfLeagueSortable(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal selectionMode As Integer) As clsAllTeams
        
        ''' <summary>
        ''' The third wire element here is divisionID, not leagueID. Both are Integer, so passing a
        ''' league ID compiles and is sent without complaint.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getLeagueStandings", ReplyAction:="http://tempuri.org/iLOSwebservice/getLeagueStandingsResponse")>  _
        Function getLeagueStandings(ByVal customerID As Integer, ByVal userPWD As String, ByVal divisionID As Integer) As clsAllTeams
        
        ''' <summary>
        ''' gameday, AllHomeAway and compareDay are consecutive Integers, so a positional call can
        ''' swap them without any compile error. Named arguments such as compareDay:=5 keep the
        ''' order explicit.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getLeagueTable", ReplyAction:="http://tempuri.org/iLOSwebservice/getLeagueTableResponse")>  _
        Function getLeagueTable(ByVal customerID As Integer, ByVal userPWD As String, ByVal divisionID As Integer, ByVal gameday As Integer, ByVal AllHomeAway As Integer, ByVal compareDay As Integer) As clsSingleTeam()
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getLeagueTableFromToGameday", ReplyAction:="http://tempuri.org/iLOSwebservice/getLeagueTableFromToGamedayResponse")>  _
        Function getLeagueTableFromToGameday(ByVal customerID As Integer, ByVal userPWD As String, ByVal divisionID As Integer, ByVal gamedayFrom As Integer, ByVal gamedayTo As Integer, ByVal AllHomeAway As Integer) As clsSingleTeam()
        
        ''' <summary>
        ''' The reply is an Integer value type, so unlike the class and array replies it can never
        ''' be Nothing and needs no null check.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/lastCompletedGameDay", ReplyAction:="http://tempuri.org/iLOSwebservice/lastCompletedGameDayResponse")>  _
        Function lastCompletedGameDay(ByVal customerID As Integer, ByVal userPWD As String, ByVal divisionID As Integer) As Integer
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getPlayersOfTeamOfLeague", ReplyAction:="http://tempuri.org/iLOSwebservice/getPlayersOfTeamOfLeagueResponse")>  _
        Function getPlayersOfTeamOfLeague(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal teamID As Integer) As clsAllPlayers
        
        ''' <summary>
        ''' The request carries no arguments at all, not even the customerID and userPWD pair, and
        ''' the reply is one CompleteGameReport.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getCALRAFEN", ReplyAction:="http://tempuri.org/iLOSwebservice/getCALRAFENResponse")>  _
        Function getCALRAFEN() As CompleteGameReport
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getCALRAFENAtGameTimeSek", ReplyAction:="http://tempuri.org/iLOSwebservice/getCALRAFENAtGameTimeSekResponse")>  _
        Function getCALRAFENAtGameTimeSek(ByVal gametimeSek As Integer) As CompleteGameReport
        
        ''' <summary>
        ''' The whole CompleteGameReport is serialized into the request, and the contract hands back
        ''' only a Boolean about the upload.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/uploadCALRAFEN", ReplyAction:="http://tempuri.org/iLOSwebservice/uploadCALRAFENResponse")>  _
        Function uploadCALRAFEN(ByVal calrafen As CompleteGameReport) As Boolean
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getPlayersHiScores", ReplyAction:="http://tempuri.org/iLOSwebservice/getPlayersHiScoresResponse")>  _
        Function getPlayersHiScores(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal seasonLimit As Integer, ByVal positionLimit As Integer, ByVal showPlayersWithZeroGames As Integer) As clsPlayerHiScore()
        
        ''' <summary>
        ''' This signature is getPlayersHiScoresSorted without leagueID, so seasonLimit comes third.
        ''' When porting a call between the two, drop leagueID specifically: every remaining slot is
        ''' Integer, so removing the wrong argument still compiles.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getPlayersSYTAVIOHiScoresSorted", ReplyAction:="http://tempuri.org/iLOSwebservice/getPlayersSYTAVIOHiScoresSortedResponse")>  _
        Function getPlayersSYTAVIOHiScoresSorted(ByVal customerID As Integer, ByVal userPWD As String, ByVal seasonLimit As Integer, ByVal positionLimit As Integer, ByVal showPlayersWithZeroGames As Integer, ByVal sortParam As Integer) As clsPlayerHiScore()
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getPlayersHiScoresSorted", ReplyAction:="http://tempuri.org/iLOSwebservice/getPlayersHiScoresSortedResponse")>  _
        Function getPlayersHiScoresSorted(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal seasonLimit As Integer, ByVal positionLimit As Integer, ByVal showPlayersWithZeroGames As Integer, ByVal sortParam As Integer) As clsPlayerHiScore()
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getOnlineScoringData", ReplyAction:="http://tempuri.org/iLOSwebservice/getOnlineScoringDataResponse")>  _
        Function getOnlineScoringData(ByVal customerID As Integer, ByVal userPWD As String, ByVal gameID As Integer) As clsSingleGame
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getFeverValues", ReplyAction:="http://tempuri.org/iLOSwebservice/getFeverValuesResponse")>  _
        Function getFeverValues(ByVal customerID As Integer, ByVal userPWD As String, ByVal divID As Integer, ByVal AllHomeAway As Integer) As clsSingleTeamFeverValues()
        
        ''' <summary>
        ''' lesen is a Boolean, and daten and code are Strings sent as given. The String reply has
        ''' no structure that the contract defines.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/configureWebservice", ReplyAction:="http://tempuri.org/iLOSwebservice/configureWebserviceResponse")>  _
        Function configureWebservice(ByVal lesen As Boolean, ByVal daten As String, ByVal code As String) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getSinglePlayerDataSYTAVIO", ReplyAction:="http://tempuri.org/iLOSwebservice/getSinglePlayerDataSYTAVIOResponse")>  _
        Function getSinglePlayerDataSYTAVIO(ByVal customerID As Integer, ByVal userPWD As String, ByVal seasonID As Integer, ByVal pid As Integer) As clsPlayerHiScore
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getSinglePlayerDataTopscorer", ReplyAction:="http://tempuri.org/iLOSwebservice/getSinglePlayerDataTopscorerResponse")>  _
        Function getSinglePlayerDataTopscorer(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal seasonLimit As Integer, ByVal pid As Integer) As clsPlayerHiScore
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getEncounterData", ReplyAction:="http://tempuri.org/iLOSwebservice/getEncounterDataResponse")>  _
        Function getEncounterData(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal encounterPhase As String) As clsEncounterData()
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getSingleEncounterData", ReplyAction:="http://tempuri.org/iLOSwebservice/getSingleEncounterDataResponse")>  _
        Function getSingleEncounterData(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal encounterID As Integer) As clsEncounterData
        
        ''' <summary>
        ''' This returns the same clsSingleGameQuick array type as getGamesOfLeagueGameDayOnly, so
        ''' code that reads one reply can read the other.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getGamesFromEncounter", ReplyAction:="http://tempuri.org/iLOSwebservice/getGamesFromEncounterResponse")>  _
        Function getGamesFromEncounter(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal encounterID As Integer) As clsSingleGameQuick()
    End Interface
End Namespace
