' Client side of a WCF service contract. clsEncounterData is a data contract that the service
' returns from getEncounterData and getSingleEncounterData. iLOSwebserviceClient is a ClientBase
' proxy; each of its methods passes its arguments unchanged to the channel for the iLOSwebservice
' contract and returns the service's reply. The proxy keeps no state between calls except the
' channel, and most operations take the same customerID and userPWD pair as their first two
' arguments, so callers must supply them on every call. The data contract raises PropertyChanged
' whenever a setter stores a different value, so a UI bound to it refreshes after its properties
' are assigned.
Option Strict On
Option Explicit On


Namespace zennevik2EBELtest
    
    ''' <summary>
    ''' The contract name and namespace given here are what the DataContractSerializer matches
    ''' against the XML the service sends; if either differs from the service's contract, the
    ''' response no longer maps onto this class. SerializableAttribute also lets the same object go
    ''' through the runtime's binary or SOAP formatters, where the field attributes below apply
    ''' instead of the DataMember ones.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsEncounterData", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice"),  _
     System.SerializableAttribute()>  _
    Public Class clsEncounterData
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Kept out of formatter-based serialization. The DataContractSerializer fills it through
        ''' the ExtensionData property instead, with any elements of a received message that match
        ''' no member of this class.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField on this and each following field lets a formatter-serialized stream that
        ''' lacks the field still deserialize, leaving the field at its default of 0, False or
        ''' Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private bestOfField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private divisionIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private encounterIDField As Integer
        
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
        ''' Browsable(false) hides this from property grids and designers. When the object is sent
        ''' back to the service, the serializer writes the stored unknown elements out again, so
        ''' data from a newer contract survives a round trip through this client.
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
        ''' DataMember without a Name makes the XML element name equal the property name, so
        ''' renaming the property changes what is expected on the wire. The setter stores and
        ''' notifies only when the value differs: with bestOf at 5, assigning 5 does nothing, while
        ''' assigning 7 stores 7 and raises PropertyChanged with "bestOf".
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property bestOf() As Integer
            Get
                Return Me.bestOfField
            End Get
            Set
                If (Me.bestOfField.Equals(value) <> true) Then
                    Me.bestOfField = value
                    ' The literal must match the property name exactly, because a binding
                    ' listening for bestOf ignores notifications carrying any other string.
                    Me.RaisePropertyChanged("bestOf")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' IsRequired is not set, so a reply that omits divisionID leaves it at 0 instead of
        ''' failing, and a real 0 cannot be told apart from a missing element.
        ''' </summary>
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
        
        ''' <summary>
        ''' String properties compare by reference, not content. Assigning a different String
        ''' instance with the same characters still stores it and raises the event. Assigning
        ''' Nothing when the field is already Nothing raises nothing, since ReferenceEquals(Nothing,
        ''' Nothing) is True.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property encounterPhase() As String
            Get
                Return Me.encounterPhaseField
            End Get
            Set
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
        
        ''' <summary>
        ''' A reply that leaves out this element yields False, the Boolean default, just as a reply
        ''' that sends False would.
        ''' </summary>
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
        ''' Handlers run synchronously on the thread that calls the setter. The serializer also goes
        ''' through the setters while filling a new object, but no handler can be attached to that
        ''' object yet.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' RaiseEvent does nothing when no handler is attached, so the setters need no check for
        ''' subscribers. Being Protected, it is also open to derived classes for their own
        ''' properties.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' DebuggerStepThrough makes the debugger step over these forwarding members instead of
    ''' stopping in them.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class iLOSwebserviceClient
        Inherits System.ServiceModel.ClientBase(Of WCFClient.zennevik2EBELtest.iLOSwebservice)
        Implements WCFClient.zennevik2EBELtest.iLOSwebservice
        
        ''' <summary>
        ''' Uses the single endpoint configured for this contract in the application configuration;
        ''' ClientBase throws if none, or more than one, is configured.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Selects an endpoint by its configured name, which is needed when several endpoints exist
        ''' for this contract.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Takes binding and behaviors from the named endpoint but sends to remoteAddress instead
        ''' of the configured address.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Same as the overload above, but with an EndpointAddress, which can also carry identity
        ''' and address headers.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Builds the endpoint entirely in code, so no configuration entry for the contract is
        ''' needed.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' The first call through MyBase.Channel creates and opens the channel. Service faults and
        ''' communication errors surface as exceptions from this call, and a faulted client has to
        ''' be replaced rather than reused. No argument is checked on this side; each is sent as
        ''' given.
        ''' </summary>
        Public Function getGamesOfLeague(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer) As WCFClient.zennevik2EBELtest.clsAllGames Implements WCFClient.zennevik2EBELtest.iLOSwebservice.getGamesOfLeague
            Return MyBase.Channel.getGamesOfLeague(customerID, userPWD, leagueID)
        End Function
        
        Public Function getGamesOfLeagueDateOnly(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal datum As String) As WCFClient.zennevik2EBELtest.clsAllGames Implements WCFClient.zennevik2EBELtest.iLOSwebservice.getGamesOfLeagueDateOnly
            Return MyBase.Channel.getGamesOfLeagueDateOnly(customerID, userPWD, leagueID, datum)
        End Function
        
        ''' <summary>
        ''' Returns a bare array of clsSingleGameQuick rather than a wrapper object such as the
        ''' clsAllGames returned by the two calls above.
        ''' </summary>
        Public Function getGamesOfLeagueGameDayOnly(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal gameday As Integer) As WCFClient.zennevik2EBELtest.clsSingleGameQuick() Implements WCFClient.zennevik2EBELtest.iLOSwebservice.getGamesOfLeagueGameDayOnly
            Return MyBase.Channel.getGamesOfLeagueGameDayOnly(customerID, userPWD, leagueID, gameday)
        End Function
        
        Public Function getTeamsOfLeague(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer) As WCFClient.zennevik2EBELtest.clsAllTeams Implements WCFClient.zennevik2EBELtest.iLOSwebservice.getTeamsOfLeague
            Return MyBase.Channel.getTeamsOfLeague(customerID, userPWD, leagueID)
        End Function
        
        Public Function getTeamsOfLeagueSortable(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal selectionMode As Integer) As WCFClient.zennevik2EBELtest.clsAllTeams Implements WCFClient.zennevik2EBELtest.iLOSwebservice.getTeamsOfLeagueSortable
            Return MyBase.Channel.getTeamsOfLeagueSortable(customerID, userPWD, leagueID, selectionMode)
        End Function
        
        Public Function getLeagueStandings(ByVal customerID As Integer, ByVal userPWD As String, ByVal divisionID As Integer) As WCFClient.zennevik2EBELtest.clsAllTeams Implements WCFClient.zennevik2EBELtest.iLOSwebservice.getLeagueStandings
            Return MyBase.Channel.getLeagueStandings(customerID, userPWD, divisionID)
        End Function
        
        ''' <summary>
        ''' The integer selectors gameday, AllHomeAway and compareDay are passed through untouched;
        ''' only the service gives them meaning.
        ''' </summary>
        Public Function getLeagueTable(ByVal customerID As Integer, ByVal userPWD As String, ByVal divisionID As Integer, ByVal gameday As Integer, ByVal AllHomeAway As Integer, ByVal compareDay As Integer) As WCFClient.zennevik2EBELtest.clsSingleTeam() Implements WCFClient.zennevik2EBELtest.iLOSwebservice.getLeagueTable
            Return MyBase.Channel.getLeagueTable(customerID, userPWD, divisionID, gameday, AllHomeAway, compareDay)
        End Function
        
        Public Function getLeagueTableFromToGameday(ByVal customerID As Integer, ByVal userPWD As String, ByVal divisionID As Integer, ByVal gamedayFrom As Integer, ByVal gamedayTo As Integer, ByVal AllHomeAway As Integer) As WCFClient.zennevik2EBELtest.clsSingleTeam() Implements WCFClient.zennevik2EBELtest.iLOSwebservice.getLeagueTableFromToGameday
            Return MyBase.Channel.getLeagueTableFromToGameday(customerID, userPWD, divisionID, gamedayFrom, gamedayTo, AllHomeAway)
        End Function
        
        Public Function lastCompletedGameDay(ByVal customerID As Integer, ByVal userPWD As String, ByVal divisionID As Integer) As Integer Implements WCFClient.zennevik2EBELtest.iLOSwebservice.lastCompletedGameDay
            Return MyBase.Channel.lastCompletedGameDay(customerID, userPWD, divisionID)
        End Function
        
        Public Function getPlayersOfTeamOfLeague(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal teamID As Integer) As WCFClient.zennevik2EBELtest.clsAllPlayers Implements WCFClient.zennevik2EBELtest.iLOSwebservice.getPlayersOfTeamOfLeague
            Return MyBase.Channel.getPlayersOfTeamOfLeague(customerID, userPWD, leagueID, teamID)
        End Function
        
        ''' <summary>
        ''' This and the next two CALRAFEN operations take no customerID or userPWD arguments,
        ''' unlike most operations here.
        ''' </summary>
        Public Function getCALRAFEN() As WCFClient.zennevik2EBELtest.CompleteGameReport Implements WCFClient.zennevik2EBELtest.iLOSwebservice.getCALRAFEN
            Return MyBase.Channel.getCALRAFEN()
        End Function
        
        Public Function getCALRAFENAtGameTimeSek(ByVal gametimeSek As Integer) As WCFClient.zennevik2EBELtest.CompleteGameReport Implements WCFClient.zennevik2EBELtest.iLOSwebservice.getCALRAFENAtGameTimeSek
            Return MyBase.Channel.getCALRAFENAtGameTimeSek(gametimeSek)
        End Function
        
        ''' <summary>
        ''' The whole CompleteGameReport is serialized into the request, and the Boolean is whatever
        ''' the service replies.
        ''' </summary>
        Public Function uploadCALRAFEN(ByVal calrafen As WCFClient.zennevik2EBELtest.CompleteGameReport) As Boolean Implements WCFClient.zennevik2EBELtest.iLOSwebservice.uploadCALRAFEN
            Return MyBase.Channel.uploadCALRAFEN(calrafen)
        End Function
        
        Public Function getPlayersHiScores(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal seasonLimit As Integer, ByVal positionLimit As Integer, ByVal showPlayersWithZeroGames As Integer) As WCFClient.zennevik2EBELtest.clsPlayerHiScore() Implements WCFClient.zennevik2EBELtest.iLOSwebservice.getPlayersHiScores
            Return MyBase.Channel.getPlayersHiScores(customerID, userPWD, leagueID, seasonLimit, positionLimit, showPlayersWithZeroGames)
        End Function
        
        ''' <summary>
        ''' Differs from getPlayersHiScoresSorted below only in taking no leagueID.
        ''' </summary>
        Public Function getPlayersSYTAVIOHiScoresSorted(ByVal customerID As Integer, ByVal userPWD As String, ByVal seasonLimit As Integer, ByVal positionLimit As Integer, ByVal showPlayersWithZeroGames As Integer, ByVal sortParam As Integer) As WCFClient.zennevik2EBELtest.clsPlayerHiScore() Implements WCFClient.zennevik2EBELtest.iLOSwebservice.getPlayersSYTAVIOHiScoresSorted
            Return MyBase.Channel.getPlayersSYTAVIOHiScoresSorted(customerID, userPWD, seasonLimit, positionLimit, showPlayersWithZeroGames, sortParam)
        End Function
        
        Public Function getPlayersHiScoresSorted(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal seasonLimit As Integer, ByVal positionLimit As Integer, ByVal showPlayersWithZeroGames As Integer, ByVal sortParam As Integer) As WCFClient.zennevik2EBELtest.clsPlayerHiScore() Implements WCFClient.zennevik2EBELtest.iLOSwebservice.getPlayersHiScoresSorted
            Return MyBase.Channel.getPlayersHiScoresSorted(customerID, userPWD, leagueID, seasonLimit, positionLimit, showPlayersWithZeroGames, sortParam)
        End Function
        
        Public Function getOnlineScoringData(ByVal customerID As Integer, ByVal userPWD As String, ByVal gameID As Integer) As WCFClient.zennevik2EBELtest.clsSingleGame Implements WCFClient.zennevik2EBELtest.iLOSwebservice.getOnlineScoringData
            Return MyBase.Channel.getOnlineScoringData(customerID, userPWD, gameID)
        End Function
        
        Public Function getFeverValues(ByVal customerID As Integer, ByVal userPWD As String, ByVal divID As Integer, ByVal AllHomeAway As Integer) As WCFClient.zennevik2EBELtest.clsSingleTeamFeverValues() Implements WCFClient.zennevik2EBELtest.iLOSwebservice.getFeverValues
            Return MyBase.Channel.getFeverValues(customerID, userPWD, divID, AllHomeAway)
        End Function
        
        ''' <summary>
        ''' Takes no customerID or userPWD; the three arguments and the String result pass through
        ''' unchanged.
        ''' </summary>
        Public Function configureWebservice(ByVal lesen As Boolean, ByVal daten As String, ByVal code As String) As String Implements WCFClient.zennevik2EBELtest.iLOSwebservice.configureWebservice
            Return MyBase.Channel.configureWebservice(lesen, daten, code)
        End Function
        
        Public Function getSinglePlayerDataSYTAVIO(ByVal customerID As Integer, ByVal userPWD As String, ByVal seasonID As Integer, ByVal pid As Integer) As WCFClient.zennevik2EBELtest.clsPlayerHiScore Implements WCFClient.zennevik2EBELtest.iLOSwebservice.getSinglePlayerDataSYTAVIO
            Return MyBase.Channel.getSinglePlayerDataSYTAVIO(customerID, userPWD, seasonID, pid)
        End Function
        
        Public Function getSinglePlayerDataTopscorer(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal seasonLimit As Integer, ByVal pid As Integer) As WCFClient.zennevik2EBELtest.clsPlayerHiScore Implements WCFClient.zennevik2EBELtest.iLOSwebservice.getSinglePlayerDataTopscorer
            Return MyBase.Channel.getSinglePlayerDataTopscorer(customerID, userPWD, leagueID, seasonLimit, pid)
        End Function
        
        ''' <summary>
        ''' Returns an array of the clsEncounterData objects defined above, each filled by the
        ''' serializer as it reads the reply.
        ''' </summary>
        Public Function getEncounterData(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal encounterPhase As String) As WCFClient.zennevik2EBELtest.clsEncounterData() Implements WCFClient.zennevik2EBELtest.iLOSwebservice.getEncounterData
            Return MyBase.Channel.getEncounterData(customerID, userPWD, leagueID, encounterPhase)
        End Function
        
        ''' <summary>
        ''' The encounterID passed here and to getGamesFromEncounter can be one read from
        ''' clsEncounterData.encounterID in an earlier getEncounterData result.
        ''' </summary>
        Public Function getSingleEncounterData(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal encounterID As Integer) As WCFClient.zennevik2EBELtest.clsEncounterData Implements WCFClient.zennevik2EBELtest.iLOSwebservice.getSingleEncounterData
            Return MyBase.Channel.getSingleEncounterData(customerID, userPWD, leagueID, encounterID)
        End Function
        
        Public Function getGamesFromEncounter(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal encounterID As Integer) As WCFClient.zennevik2EBELtest.clsSingleGameQuick() Implements WCFClient.zennevik2EBELtest.iLOSwebservice.getGamesFromEncounter
            Return MyBase.Channel.getGamesFromEncounter(customerID, userPWD, leagueID, encounterID)
        End Function
    End Class
End Namespace
