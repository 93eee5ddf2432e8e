' Declares a WCF service contract with two request-reply operations, one returning a league's
' games and one a game report. ConfigurationName links it to an endpoint entry in the application
' configuration.
Option Strict On
Option Explicit On


Namespace calrafen
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="calrafen.iLOSwebservice")>  _
    Public Interface iLOSwebservice
        
        ''' <summary>
        ''' The server picks the operation by its Action string, so these four integers must match
        ''' the message the service expects for that Action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getGamesOfLeague", ReplyAction:="http://tempuri.org/iLOSwebservice/getGamesOfLeagueResponse")>  _
        Function getGamesOfLeague(ByVal customerID As Integer, ByVal userID As Integer, ByVal leagueID As Integer, ByVal teamID As Integer) As clsAllGames
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getCALRAFEN", ReplyAction:="http://tempuri.org/iLOSwebservice/getCALRAFENResponse")>  _
        Function getCALRAFEN() As CompleteGameReport
    End Interface
End Namespace
