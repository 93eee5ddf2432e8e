' Declares a reduced WCF contract for the zennevik2WS reference with five request-reply
' operations: games, teams, standings, a team's players and the parameterless getCALRAFEN. Their
' Action strings match the same-named operations in the larger contracts, so one server can answer
' both. Any operation absent here has to go through one of those other references.
Option Strict On
Option Explicit On


Namespace zennevik2WS
    
    ''' <summary>
    ''' Updating the service reference regenerates this interface and overwrites hand edits. The
    ''' endpoint config must name "zennevik2WS.iLOSwebservice" as its contract, or the proxy
    ''' finds no address or binding.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="zennevik2WS.iLOSwebservice")>  _
    Public Interface iLOSwebservice
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getGamesOfLeague", ReplyAction:="http://tempuri.org/iLOSwebservice/getGamesOfLeagueResponse")>  _
        Function getGamesOfLeague(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer) As clsAllGames
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getTeamsOfLeague", ReplyAction:="http://tempuri.org/iLOSwebservice/getTeamsOfLeagueResponse")>  _
        Function getTeamsOfLeague(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer) As clsAllTeams
        
        ''' <summary>
        ''' This is keyed by divisionID rather than leagueID. Both are Integer, so either one
        ''' compiles here.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getLeagueStandings", ReplyAction:="http://tempuri.org/iLOSwebservice/getLeagueStandingsResponse")>  _
        Function getLeagueStandings(ByVal customerID As Integer, ByVal userPWD As String, ByVal divisionID As Integer) As clsAllTeams
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getPlayersOfTeamOfLeague", ReplyAction:="http://tempuri.org/iLOSwebservice/getPlayersOfTeamOfLeagueResponse")>  _
        Function getPlayersOfTeamOfLeague(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal teamID As Integer) As clsAllPlayers
        
        ''' <summary>
        ''' This returns a CompleteGameReport without sending customerID or userPWD.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getCALRAFEN", ReplyAction:="http://tempuri.org/iLOSwebservice/getCALRAFENResponse")>  _
        Function getCALRAFEN() As CompleteGameReport
    End Interface
End Namespace
