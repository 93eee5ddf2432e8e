' Declares a WCF service contract with the same two operations and Action strings as the calrafen
' contract. Here getGamesOfLeague sends a password string in place of the user and team integers;
' ConfigurationName selects its endpoint in configuration.
Option Strict On
Option Explicit On


Namespace getGamesOfLeague
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="getGamesOfLeague.iLOSwebservice")>  _
    Public Interface iLOSwebservice
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getGamesOfLeague", ReplyAction:="http://tempuri.org/iLOSwebservice/getGamesOfLeagueResponse")>  _
        Function getGamesOfLeague(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer) As clsAllGames
        
        ''' <summary>
        ''' Takes no arguments, so the request carries no parameter values.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iLOSwebservice/getCALRAFEN", ReplyAction:="http://tempuri.org/iLOSwebservice/getCALRAFENResponse")>  _
        Function getCALRAFEN() As CompleteGameReport
    End Interface
End Namespace
