' Holds the client side of a remote service contract: an encounter record exchanged as data, and a
' proxy class whose methods send requests over a channel. Every proxy operation passes its
' arguments straight to the channel of its ClientBase base and returns the deserialized reply. The
' proxy keeps no state of its own beyond that channel and its endpoint. Records returned by
' getEncounterData and getSingleEncounterData arrive as clsEncounterData instances, whose setters
' raise PropertyChanged so bound views refresh when a value is changed afterwards. Members the
' service sends that the class does not declare are kept in ExtensionData rather than dropped.
Namespace talveno3
    
    ''' <summary>
    ''' The Name and Namespace in the data contract attribute must match those the service uses,
    ''' because the serializer maps incoming elements by them. Renaming the class leaves the wire
    ''' name unchanged, but editing these values stops replies from mapping onto this type.
    ''' Serializable lets the same type also pass through the binary formatter, which is why the
    ''' fields below carry serialization attributes of their own.
    ''' </summary>
    <System.Serializable(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsEncounterData", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice")>  _
    Public Class clsEncounterData
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Left out of binary serialization because it only holds unknown data-contract members,
        ''' which the data contract serializer fills through ExtensionData rather than through field
        ''' serialization.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets binary deserialization accept an older payload that lacks this field,
        ''' leaving it at its default instead of failing. Each of the following data fields carries
        ''' the same attribute for the same reason.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private bestOfField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private divisionIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private encounterIDField As Integer
        
        ''' <summary>
        ''' Reference-type fields such as this one start as Nothing and stay Nothing when a reply
        ''' omits the member, so readers must allow for Nothing here, in longName and in shortName.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private encounterPhaseField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gamesWonTeamAField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gamesWonTeamBField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private isDecidedField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private longNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private posXField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private posYField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private powerField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private shortNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private teamAidField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private teamBidField As Integer
        
        ''' <summary>
        ''' Hidden from property grids. When a reply is read, members with no matching DataMember
        ''' are stored in this object, and when the instance is sent back they are written out
        ''' again, so data added by the service survives a round trip through this client.
        ''' </summary>
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' DataMember without a Name uses the property name as the element name, so renaming this
        ''' or any other data property changes what is sent and expected. With no Order given,
        ''' members are written in alphabetical order of their names, not in declaration order.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property bestOf() As Integer
            Get
                Return Me.bestOfField
            End Get
            Set
                ' Value-type properties compare with Equals and raise PropertyChanged only on a
                ' real change. Setting bestOf to 5 when it already holds 5 does nothing; setting
                ' it to 7 stores 7 and raises one event named bestOf.
                If (Me.bestOfField.Equals(value) <> true) Then
                    Me.bestOfField = value
                    ' The string must equal the property name exactly, since binding clients look
                    ' up the changed property by it; a misspelled name leaves bound views
                    ' unrefreshed for this property.
                    Me.RaisePropertyChanged("bestOf")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property divisionID() As Integer
            Get
                Return Me.divisionIDField
            End Get
            Set
                If (Me.divisionIDField.Equals(value) <> true) Then
                    Me.divisionIDField = value
                    Me.RaisePropertyChanged("divisionID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property encounterID() As Integer
            Get
                Return Me.encounterIDField
            End Get
            Set
                If (Me.encounterIDField.Equals(value) <> true) Then
                    Me.encounterIDField = value
                    Me.RaisePropertyChanged("encounterID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property encounterPhase() As String
            Get
                Return Me.encounterPhaseField
            End Get
            Set
                ' String properties compare by reference, not by content. A different string
                ' instance with the same text is still stored and raises the event, Nothing to
                ' Nothing raises nothing, and Nothing to any string raises once.
                If (Object.ReferenceEquals(Me.encounterPhaseField, value) <> true) Then
                    Me.encounterPhaseField = value
                    Me.RaisePropertyChanged("encounterPhase")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gamesWonTeamA() As Integer
            Get
                Return Me.gamesWonTeamAField
            End Get
            Set
                If (Me.gamesWonTeamAField.Equals(value) <> true) Then
                    Me.gamesWonTeamAField = value
                    Me.RaisePropertyChanged("gamesWonTeamA")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gamesWonTeamB() As Integer
            Get
                Return Me.gamesWonTeamBField
            End Get
            Set
                If (Me.gamesWonTeamBField.Equals(value) <> true) Then
                    Me.gamesWonTeamBField = value
                    Me.RaisePropertyChanged("gamesWonTeamB")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property isDecided() As Boolean
            Get
                Return Me.isDecidedField
            End Get
            Set
                If (Me.isDecidedField.Equals(value) <> true) Then
                    Me.isDecidedField = value
                    Me.RaisePropertyChanged("isDecided")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property longName() As String
            Get
                Return Me.longNameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.longNameField, value) <> true) Then
                    Me.longNameField = value
                    Me.RaisePropertyChanged("longName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property posX() As Integer
            Get
                Return Me.posXField
            End Get
            Set
                If (Me.posXField.Equals(value) <> true) Then
                    Me.posXField = value
                    Me.RaisePropertyChanged("posX")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property posY() As Integer
            Get
                Return Me.posYField
            End Get
            Set
                If (Me.posYField.Equals(value) <> true) Then
                    Me.posYField = value
                    Me.RaisePropertyChanged("posY")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property power() As Boolean
            Get
                Return Me.powerField
            End Get
            Set
                ' Boolean properties use the same Equals test, so assigning False while the field
                ' is still at its default raises no event.
                If (Me.powerField.Equals(value) <> true) Then
                    Me.powerField = value
                    Me.RaisePropertyChanged("power")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property shortName() As String
            Get
                Return Me.shortNameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.shortNameField, value) <> true) Then
                    Me.shortNameField = value
                    Me.RaisePropertyChanged("shortName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property teamAid() As Integer
            Get
                Return Me.teamAidField
            End Get
            Set
                If (Me.teamAidField.Equals(value) <> true) Then
                    Me.teamAidField = value
                    Me.RaisePropertyChanged("teamAid")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property teamBid() As Integer
            Get
                Return Me.teamBidField
            End Get
            Set
                If (Me.teamBidField.Equals(value) <> true) Then
                    Me.teamBidField = value
                    Me.RaisePropertyChanged("teamBid")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Raised after a setter has stored a changed value; the handler receives this instance and
        ''' the property name, and reads the new value through the property.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' PropertyChangedEvent is the hidden field behind the event. Copying it to a local
            ' first means a handler removed on another thread between the test and the call cannot
            ' leave a Nothing delegate to be invoked.
            Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers the delegate is Nothing, and setters then only store the value.
            If (Not (propertyChangedHandler) Is Nothing) Then
                propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Each operation sends one request and blocks the caller until the reply arrives or the
    ''' binding's send timeout passes. ClientBase opens the channel on the first call if Open was
    ''' not called. Once the channel faults, further calls on this instance fail, so a faulted
    ''' client must be aborted and replaced with a new one.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class iLOSwebserviceClient
        Inherits System.ServiceModel.ClientBase(Of WCFClient.talveno3.iLOSwebservice)
        Implements WCFClient.talveno3.iLOSwebservice
        
        ''' <summary>
        ''' Takes binding and address from the single client endpoint in the application
        ''' configuration that names this contract. Construction fails if there is no such endpoint
        ''' or more than one.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Picks the configured client endpoint whose name equals the given string.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Uses the named endpoint's binding and settings but sends to the given address in place
        ''' of the configured one.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Needs no configuration entry, because binding and address are supplied in code.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Most operations take customerID and userPWD as their first two arguments, so the
        ''' credentials travel inside each request message rather than being held by the client. The
        ''' CALRAFEN operations and configureWebservice take neither.
        ''' </summary>
        Public Function getGamesOfLeague(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer) As WCFClient.talveno3.clsAllGames Implements WCFClient.talveno3.iLOSwebservice.getGamesOfLeague
            Return MyBase.Channel.getGamesOfLeague(customerID, userPWD, leagueID)
        End Function
        
        Public Function getGamesOfLeagueDateOnly(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal datum As String) As WCFClient.talveno3.clsAllGames Implements WCFClient.talveno3.iLOSwebservice.getGamesOfLeagueDateOnly
            Return MyBase.Channel.getGamesOfLeagueDateOnly(customerID, userPWD, leagueID, datum)
        End Function
        
        Public Function getGamesOfLeagueGameDayOnly(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal gameday As Integer) As WCFClient.talveno3.clsSingleGameQuick() Implements WCFClient.talveno3.iLOSwebservice.getGamesOfLeagueGameDayOnly
            Return MyBase.Channel.getGamesOfLeagueGameDayOnly(customerID, userPWD, leagueID, gameday)
        End Function
        
        Public Function getTeamsOfLeague(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer) As WCFClient.talveno3.clsAllTeams Implements WCFClient.talveno3.iLOSwebservice.getTeamsOfLeague
            Return MyBase.Channel.getTeamsOfLeague(customerID, userPWD, leagueID)
        End Function
        
        Public Function getTeamsOfLeagueSortable(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal selectionMode As Integer) As WCFClient.talveno3.clsAllTeams Implements WCFClient.talveno3.iLOSwebservice.getTeamsOfLeagueSortable
            Return MyBase.Channel.getTeamsOfLeagueSortable(customerID, userPWD, leagueID, selectionMode)
        End Function
        
        Public Function getLeagueStandings(ByVal customerID As Integer, ByVal userPWD As String, ByVal divisionID As Integer) As WCFClient.talveno3.clsAllTeams Implements WCFClient.talveno3.iLOSwebservice.getLeagueStandings
            Return MyBase.Channel.getLeagueStandings(customerID, userPWD, divisionID)
        End Function
        
        ''' <summary>
        ''' Arguments go through unchanged and unchecked; the proxy applies no range test to
        ''' gameday, AllHomeAway or compareDay, so any invalid value is only rejected, if at all, by
        ''' the service.
        ''' </summary>
        Public Function getLeagueTable(ByVal customerID As Integer, ByVal userPWD As String, ByVal divisionID As Integer, ByVal gameday As Integer, ByVal AllHomeAway As Integer, ByVal compareDay As Integer) As WCFClient.talveno3.clsSingleTeam() Implements WCFClient.talveno3.iLOSwebservice.getLeagueTable
            Return MyBase.Channel.getLeagueTable(customerID, userPWD, divisionID, gameday, AllHomeAway, compareDay)
        End Function
        
        Public Function getLeagueTableFromToGameday(ByVal customerID As Integer, ByVal userPWD As String, ByVal divisionID As Integer, ByVal gamedayFrom As Integer, ByVal gamedayTo As Integer, ByVal AllHomeAway As Integer) As WCFClient.talveno3.clsSingleTeam() Implements WCFClient.talveno3.iLOSwebservice.getLeagueTableFromToGameday
            Return MyBase.Channel.getLeagueTableFromToGameday(customerID, userPWD, divisionID, gamedayFrom, gamedayTo, AllHomeAway)
        End Function
        
        ''' <summary>
        ''' Returns a bare Integer rather than a data object or array, so there is no result object
        ''' to test for Nothing.
        ''' </summary>
        Public Function lastCompletedGameDay(ByVal customerID As Integer, ByVal userPWD As String, ByVal divisionID As Integer) As Integer Implements WCFClient.talveno3.iLOSwebservice.lastCompletedGameDay
            Return MyBase.Channel.lastCompletedGameDay(customerID, userPWD, divisionID)
        End Function
        
        Public Function getPlayersOfTeamOfLeague(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal teamID As Integer) As WCFClient.talveno3.clsAllPlayers Implements WCFClient.talveno3.iLOSwebservice.getPlayersOfTeamOfLeague
            Return MyBase.Channel.getPlayersOfTeamOfLeague(customerID, userPWD, leagueID, teamID)
        End Function
        
        ''' <summary>
        ''' Takes no arguments. The whole report comes back in one reply message, so its size is
        ''' bounded by the binding's maximum received message size.
        ''' </summary>
        Public Function getCALRAFEN() As WCFClient.talveno3.CompleteGameReport Implements WCFClient.talveno3.iLOSwebservice.getCALRAFEN
            Return MyBase.Channel.getCALRAFEN
        End Function
        
        Public Function getCALRAFENAtGameTimeSek(ByVal gametimeSek As Integer) As WCFClient.talveno3.CompleteGameReport Implements WCFClient.talveno3.iLOSwebservice.getCALRAFENAtGameTimeSek
            Return MyBase.Channel.getCALRAFENAtGameTimeSek(gametimeSek)
        End Function
        
        ''' <summary>
        ''' Sends the given report in the request and returns the service's Boolean answer. A
        ''' communication failure throws an exception instead of returning False.
        ''' </summary>
        Public Function uploadCALRAFEN(ByVal calrafen As WCFClient.talveno3.CompleteGameReport) As Boolean Implements WCFClient.talveno3.iLOSwebservice.uploadCALRAFEN
            Return MyBase.Channel.uploadCALRAFEN(calrafen)
        End Function
        
        Public Function getPlayersHiScores(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal seasonLimit As Integer, ByVal positionLimit As Integer, ByVal showPlayersWithZeroGames As Integer) As WCFClient.talveno3.clsPlayerHiScore() Implements WCFClient.talveno3.iLOSwebservice.getPlayersHiScores
            Return MyBase.Channel.getPlayersHiScores(customerID, userPWD, leagueID, seasonLimit, positionLimit, showPlayersWithZeroGames)
        End Function
        
        Public Function getPlayersSYTAVIOHiScoresSorted(ByVal customerID As Integer, ByVal userPWD As String, ByVal seasonLimit As Integer, ByVal positionLimit As Integer, ByVal showPlayersWithZeroGames As Integer, ByVal sortParam As Integer) As WCFClient.talveno3.clsPlayerHiScore() Implements WCFClient.talveno3.iLOSwebservice.getPlayersSYTAVIOHiScoresSorted
            Return MyBase.Channel.getPlayersSYTAVIOHiScoresSorted(customerID, userPWD, seasonLimit, positionLimit, showPlayersWithZeroGames, sortParam)
        End Function
        
        Public Function getPlayersHiScoresSorted(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal seasonLimit As Integer, ByVal positionLimit As Integer, ByVal showPlayersWithZeroGames As Integer, ByVal sortParam As Integer) As WCFClient.talveno3.clsPlayerHiScore() Implements WCFClient.talveno3.iLOSwebservice.getPlayersHiScoresSorted
            Return MyBase.Channel.getPlayersHiScoresSorted(customerID, userPWD, leagueID, seasonLimit, positionLimit, showPlayersWithZeroGames, sortParam)
        End Function
        
        Public Function getOnlineScoringData(ByVal customerID As Integer, ByVal userPWD As String, ByVal gameID As Integer) As WCFClient.talveno3.clsSingleGame Implements WCFClient.talveno3.iLOSwebservice.getOnlineScoringData
            Return MyBase.Channel.getOnlineScoringData(customerID, userPWD, gameID)
        End Function
        
        Public Function getFeverValues(ByVal customerID As Integer, ByVal userPWD As String, ByVal divID As Integer, ByVal AllHomeAway As Integer) As WCFClient.talveno3.clsSingleTeamFeverValues() Implements WCFClient.talveno3.iLOSwebservice.getFeverValues
            Return MyBase.Channel.getFeverValues(customerID, userPWD, divID, AllHomeAway)
        End Function
        
        ''' <summary>
        ''' Arguments go through as given, and the returned string is handed back without being
        ''' interpreted here.
        ''' </summary>
        Public Function configureWebservice(ByVal lesen As Boolean, ByVal daten As String, ByVal code As String) As String Implements WCFClient.talveno3.iLOSwebservice.configureWebservice
            Return MyBase.Channel.configureWebservice(lesen, daten, code)
        End Function
        
        Public Function getSinglePlayerDataSYTAVIO(ByVal customerID As Integer, ByVal userPWD As String, ByVal seasonID As Integer, ByVal pid As Integer) As WCFClient.talveno3.clsPlayerHiScore Implements WCFClient.talveno3.iLOSwebservice.getSinglePlayerDataSYTAVIO
            Return MyBase.Channel.getSinglePlayerDataSYTAVIO(customerID, userPWD, seasonID, pid)
        End Function
        
        Public Function getSinglePlayerDataTopscorer(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal seasonLimit As Integer, ByVal pid As Integer) As WCFClient.talveno3.clsPlayerHiScore Implements WCFClient.talveno3.iLOSwebservice.getSinglePlayerDataTopscorer
            Return MyBase.Channel.getSinglePlayerDataTopscorer(customerID, userPWD, leagueID, seasonLimit, pid)
        End Function
        
        ''' <summary>
        ''' Returns an array of clsEncounterData, the type defined above. A reply holding a nil
        ''' array arrives as Nothing, and an empty one as an empty array, so callers should test for
        ''' both.
        ''' </summary>
        Public Function getEncounterData(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal encounterPhase As String) As WCFClient.talveno3.clsEncounterData() Implements WCFClient.talveno3.iLOSwebservice.getEncounterData
            Return MyBase.Channel.getEncounterData(customerID, userPWD, leagueID, encounterPhase)
        End Function
        
        ''' <summary>
        ''' Single-record counterpart of getEncounterData, selecting one record by encounterID.
        ''' </summary>
        Public Function getSingleEncounterData(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal encounterID As Integer) As WCFClient.talveno3.clsEncounterData Implements WCFClient.talveno3.iLOSwebservice.getSingleEncounterData
            Return MyBase.Channel.getSingleEncounterData(customerID, userPWD, leagueID, encounterID)
        End Function
        
        ''' <summary>
        ''' Returns the same clsSingleGameQuick element type as getGamesOfLeagueGameDayOnly, so code
        ''' that handles one result can handle the other.
        ''' </summary>
        Public Function getGamesFromEncounter(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal encounterID As Integer) As WCFClient.talveno3.clsSingleGameQuick() Implements WCFClient.talveno3.iLOSwebservice.getGamesFromEncounter
            Return MyBase.Channel.getGamesFromEncounter(customerID, userPWD, leagueID, encounterID)
        End Function
    End Class
End Namespace
