' Client proxy for the league service. It inherits ClientBase, which builds and manages the
' channel, and implements the service contract by forwarding each call to that channel. The
' constructors only choose how the endpoint is found, either from configuration by name or from an
' explicit binding and address. Each operation passes its arguments unchanged and returns the
' service reply as is.
Option Strict On
Option Explicit On


Namespace getGamesOfLeague
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Partial Public Class iLOSwebserviceClient
        Inherits System.ServiceModel.ClientBase(Of WCFClient.getGamesOfLeague.iLOSwebservice)
        Implements WCFClient.getGamesOfLeague.iLOSwebservice
        
        ''' <summary>
        ''' Uses the configured endpoint for this contract. ClientBase throws if configuration holds
        ''' none, or more than one.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Needs no configuration file, because the binding and address are given in code.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        Public Function getGamesOfLeague(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer) As WCFClient.getGamesOfLeague.clsAllGames Implements WCFClient.getGamesOfLeague.iLOSwebservice.getGamesOfLeague
            ' Blocks until the reply arrives. Communication errors and service faults surface here
            ' as exceptions from the channel.
            Return MyBase.Channel.getGamesOfLeague(customerID, userPWD, leagueID)
        End Function
        
        ''' <summary>
        ''' Takes no arguments and returns the reply object as delivered by the channel.
        ''' </summary>
        Public Function getCALRAFEN() As CompleteGameReport Implements WCFClient.getGamesOfLeague.iLOSwebservice.getCALRAFEN
            Return MyBase.Channel.getCALRAFEN
        End Function
    End Class
    
End Namespace
