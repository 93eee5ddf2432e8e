' Client-side contract types and a typed proxy for the LOSwebservice service. clsSignatureBlock is
' a data contract with five optional string members, each of which raises PropertyChanged when it
' changes, plus ExtensionData to keep members it does not declare. iLOSwebserviceClient wraps a
' WCF channel that ClientBase builds from a configured or explicit binding and address. Each of
' its operations forwards its arguments unchanged to that channel and returns the deserialized
' result. The client holds no credentials itself, so every league call must be passed a customerID
' and userPWD.
Option Strict On
Option Explicit On


Namespace zennevik2WS
    
    ''' <summary>
    ''' Carries a data string alongside signatureGoffA, signatureGoffB, signatureRef1 and
    ''' signatureRef2; all five are optional, so any of them may be Nothing after deserialization.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsSignatureBlock", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice")>  _
    Public Class clsSignatureBlock
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Filled by the data contract serializer with members from the incoming message that this
        ''' class has no property for, and written back out on serialization; binary serialization
        ''' skips it.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets binary deserialization accept streams lacking this field, leaving it
        ''' Nothing; the same holds for the four signature fields below.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private dataField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private signatureGoffAField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private signatureGoffBField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private signatureRef1Field As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private signatureRef2Field As String
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property data() As String
            Get
                Return Me.dataField
            End Get
            Set
                ' Compared by reference, not by string content: a different String instance with
                ' equal text still raises PropertyChanged, and the same holds for each setter
                ' below.
                If (Object.ReferenceEquals(Me.dataField, value) <> true) Then
                    Me.dataField = value
                    Me.RaisePropertyChanged("data")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property signatureGoffA() As String
            Get
                Return Me.signatureGoffAField
            End Get
            Set
                If (Object.ReferenceEquals(Me.signatureGoffAField, value) <> true) Then
                    Me.signatureGoffAField = value
                    Me.RaisePropertyChanged("signatureGoffA")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property signatureGoffB() As String
            Get
                Return Me.signatureGoffBField
            End Get
            Set
                If (Object.ReferenceEquals(Me.signatureGoffBField, value) <> true) Then
                    Me.signatureGoffBField = value
                    Me.RaisePropertyChanged("signatureGoffB")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property signatureRef1() As String
            Get
                Return Me.signatureRef1Field
            End Get
            Set
                If (Object.ReferenceEquals(Me.signatureRef1Field, value) <> true) Then
                    Me.signatureRef1Field = value
                    Me.RaisePropertyChanged("signatureRef1")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property signatureRef2() As String
            Get
                Return Me.signatureRef2Field
            End Get
            Set
                If (Object.ReferenceEquals(Me.signatureRef2Field, value) <> true) Then
                    Me.signatureRef2Field = value
                    Me.RaisePropertyChanged("signatureRef2")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Raising the event with no handler attached does nothing, so setters called during
        ''' deserialization need no subscriber.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Close the client when finished, or Abort it after a faulted call, since ClientBase owns the
    ''' underlying channel and its connection.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class iLOSwebserviceClient
        Inherits System.ServiceModel.ClientBase(Of zennevik2WS.iLOSwebservice)
        Implements zennevik2WS.iLOSwebservice
        
        ''' <summary>
        ''' Uses the single client endpoint for this contract in the application configuration;
        ''' construction throws if none or more than one matches.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' remoteAddress overrides the address of the named configuration endpoint while keeping
        ''' its binding and behaviors.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Builds the endpoint entirely in code, without reading configuration.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Forwards the call to the service together with the caller's credentials; communication
        ''' failures and service faults surface as exceptions thrown by the channel.
        ''' </summary>
        Public Function getGamesOfLeague(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer) As WCFClient.zennevik2WS.clsAllGames Implements WCFClient.zennevik2WS.iLOSwebservice.getGamesOfLeague
            Return MyBase.Channel.getGamesOfLeague(customerID, userPWD, leagueID)
        End Function
        
        Public Function getTeamsOfLeague(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer) As WCFClient.zennevik2WS.clsAllTeams Implements WCFClient.zennevik2WS.iLOSwebservice.getTeamsOfLeague
            Return MyBase.Channel.getTeamsOfLeague(customerID, userPWD, leagueID)
        End Function
        
        ''' <summary>
        ''' Takes a divisionID, not a leagueID, yet returns the same clsAllTeams type as
        ''' getTeamsOfLeague.
        ''' </summary>
        Public Function getLeagueStandings(ByVal customerID As Integer, ByVal userPWD As String, ByVal divisionID As Integer) As WCFClient.zennevik2WS.clsAllTeams Implements WCFClient.zennevik2WS.iLOSwebservice.getLeagueStandings
            Return MyBase.Channel.getLeagueStandings(customerID, userPWD, divisionID)
        End Function
        
        ''' <summary>
        ''' Passes leagueID and then teamID through, in that order, after the credentials.
        ''' </summary>
        Public Function getPlayersOfTeamOfLeague(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal teamID As Integer) As WCFClient.zennevik2WS.clsAllPlayers Implements WCFClient.zennevik2WS.iLOSwebservice.getPlayersOfTeamOfLeague
            Return MyBase.Channel.getPlayersOfTeamOfLeague(customerID, userPWD, leagueID, teamID)
        End Function
        
        ''' <summary>
        ''' Takes no credentials or IDs and returns a CompleteGameReport.
        ''' </summary>
        Public Function getCALRAFEN() As WCFClient.zennevik2WS.CompleteGameReport Implements WCFClient.zennevik2WS.iLOSwebservice.getCALRAFEN
            Return MyBase.Channel.getCALRAFEN
        End Function
    End Class
End Namespace
