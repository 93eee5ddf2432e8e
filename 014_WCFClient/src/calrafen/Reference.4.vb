' Holds the client-side types for calling the web service: a data contract for one puck position
' record, and a proxy that sends requests over a WCF channel. The proxy's two operations pass
' straight to the channel that ClientBase builds, either from configuration or from a binding and
' address given to a constructor, and return the deserialized replies. Each data-contract property
' setter stores the new value and raises PropertyChanged only when it differs, so bindings refresh
' without redundant notifications. Members in incoming messages that match no property are kept in
' ExtensionData, so they survive a round trip back to the service.
Namespace calrafen
    
    ''' <summary>
    ''' The contract name and namespace must match what the service emits, or DataContractSerializer
    ''' will not map incoming elements onto this class.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsPuckPosition", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice"),  _
     System.SerializableAttribute()>  _
    Public Class clsPuckPosition
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Excluded from binary serialization; for data-contract messages the serializer fills it
        ''' through ExtensionData with elements it could not match to a member.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets binary deserialization of a payload without this field succeed,
        ''' leaving it at its default: Nothing for the string, 0 for integers and False for the
        ''' boolean.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private displayedtypeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private durationMSField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private exitZoneField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private homeTeamPlayedLeftField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private idField As Integer
        
        ''' <summary>
        ''' Begin, end and duration are stored independently, and no code here keeps durationMS
        ''' equal to timeEndMS minus timeBeginMS; begin 1000, end 3500 and duration 2500 agree only
        ''' if the sender sent them that way.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private timeBeginMSField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private timeEndMSField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private zoneField As Integer
        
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
        Public Property displayedtype() As String
            Get
                Return Me.displayedtypeField
            End Get
            Set
                ' Strings are compared by reference, so assigning a different string instance with
                ' the same text still counts as a change and raises the event.
                If (Object.ReferenceEquals(Me.displayedtypeField, value) <> true) Then
                    Me.displayedtypeField = value
                    ' The name passed must match the property name exactly, since bindings use it
                    ' to decide which property to read again.
                    Me.RaisePropertyChanged("displayedtype")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property durationMS() As Integer
            Get
                Return Me.durationMSField
            End Get
            Set
                ' Value comparison: setting 5 when the field already holds 5 stores nothing and
                ' raises no event.
                If (Me.durationMSField.Equals(value) <> true) Then
                    Me.durationMSField = value
                    Me.RaisePropertyChanged("durationMS")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property exitZone() As Integer
            Get
                Return Me.exitZoneField
            End Get
            Set
                If (Me.exitZoneField.Equals(value) <> true) Then
                    Me.exitZoneField = value
                    Me.RaisePropertyChanged("exitZone")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property homeTeamPlayedLeft() As Boolean
            Get
                Return Me.homeTeamPlayedLeftField
            End Get
            Set
                If (Me.homeTeamPlayedLeftField.Equals(value) <> true) Then
                    Me.homeTeamPlayedLeftField = value
                    Me.RaisePropertyChanged("homeTeamPlayedLeft")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property id() As Integer
            Get
                Return Me.idField
            End Get
            Set
                If (Me.idField.Equals(value) <> true) Then
                    Me.idField = value
                    Me.RaisePropertyChanged("id")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property timeBeginMS() As Integer
            Get
                Return Me.timeBeginMSField
            End Get
            Set
                If (Me.timeBeginMSField.Equals(value) <> true) Then
                    Me.timeBeginMSField = value
                    Me.RaisePropertyChanged("timeBeginMS")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property timeEndMS() As Integer
            Get
                Return Me.timeEndMSField
            End Get
            Set
                If (Me.timeEndMSField.Equals(value) <> true) Then
                    Me.timeEndMSField = value
                    Me.RaisePropertyChanged("timeEndMS")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property zone() As Integer
            Get
                Return Me.zoneField
            End Get
            Set
                If (Me.zoneField.Equals(value) <> true) Then
                    Me.zoneField = value
                    Me.RaisePropertyChanged("zone")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copies the event's backing delegate to a local, so a handler removed on another
            ' thread between the check and the call cannot leave a null to invoke.
            Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChangedHandler) Is Nothing) Then
                propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Partial Public Class iLOSwebserviceClient
        Inherits System.ServiceModel.ClientBase(Of WCFClient.calrafen.iLOSwebservice)
        Implements WCFClient.calrafen.iLOSwebservice
        
        ''' <summary>
        ''' Takes the endpoint for this contract from the application configuration, so exactly one
        ''' such endpoint must be configured.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' remoteAddress replaces the address in the named endpoint configuration, while its
        ''' binding and behaviors stay as configured.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Builds the client entirely from code, with no configuration lookup.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Passes the four IDs unchanged to the channel. The call blocks until the reply arrives or
        ''' the binding's timeout elapses, and service faults surface as exceptions from this call.
        ''' </summary>
        Public Function getGamesOfLeague(ByVal customerID As Integer, ByVal userID As Integer, ByVal leagueID As Integer, ByVal teamID As Integer) As clsAllGames Implements WCFClient.calrafen.iLOSwebservice.getGamesOfLeague
            Return MyBase.Channel.getGamesOfLeague(customerID, userID, leagueID, teamID)
        End Function
        
        ''' <summary>
        ''' Sends a request with no arguments and returns the report deserialized from the reply.
        ''' </summary>
        Public Function getCALRAFEN() As CompleteGameReport Implements WCFClient.calrafen.iLOSwebservice.getCALRAFEN
            Return MyBase.Channel.getCALRAFEN
        End Function
    End Class
End Namespace
