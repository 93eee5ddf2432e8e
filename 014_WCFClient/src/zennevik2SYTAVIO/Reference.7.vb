' Describes the encounter record exchanged with the remote service and the client proxy that calls
' it. clsEncounterData carries fourteen data members through properties. Each setter stores a
' value only when it differs from the current one, then raises PropertyChanged. ExtensionData
' holds any received elements the contract does not define. iLOSwebserviceClient passes each call,
' with its arguments unchanged, to the channel kept by its ClientBase base, which serializes the
' arguments, sends the request, blocks for the reply and deserializes the result. The constructor
' chosen decides endpoint, binding and address, and later calls on that instance share the one
' channel.
Option Strict On
Option Explicit On

Imports System
Imports System.Runtime.Serialization

Namespace zennevik2SYTAVIO
    
    ''' <summary>
    ''' DataContractAttribute fixes the contract name and XML namespace the serializer writes and
    ''' expects, so they must keep matching the service's for replies to be read into this type.
    ''' Serializable and the OptionalField marks below only matter to formatters that work on
    ''' fields; data contract serialization goes through the DataMember properties instead.
    ''' DebuggerStepThrough makes the debugger step over these members.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")>  _
    <System.Serializable(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsEncounterData", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice")>  _
    Public Class clsEncounterData
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds elements received that the contract has no member for, so sending the same object
        ''' back can include them again. NonSerialized keeps it out of field-based formatters,
        ''' because it only has meaning to the data contract serializer.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets field-based deserialization accept a stream that lacks this field and
        ''' leave it at its default, here 0. Every field below is marked the same way, defaulting to
        ''' Nothing for the strings and False for the Booleans.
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
        ''' The serializer fills this when reading and reads it back when writing; Browsable(False)
        ''' hides it from property grids. Replacing it or setting Nothing drops whatever unknown
        ''' elements it held, and unlike the data properties it raises no PropertyChanged.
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
        ''' DataMember with no name uses the property name, so the element is bestOf, and with no
        ''' Order set the serializer writes members alphabetically. None of these members is
        ''' IsRequired, so a missing element leaves the field at its default instead of failing the
        ''' read.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property bestOf() As Integer
            Get
                Return Me.bestOfField
            End Get
            Set
                ' Integer.Equals compares values: setting bestOf from 3 to 3 stores nothing and
                ' raises nothing, while 3 to 5 stores 5 and raises PropertyChanged with "bestOf".
                ' The Integer and Boolean setters below follow this pattern, and the string passed
                ' must equal the property name for bound listeners to refresh.
                If (Me.bestOfField.Equals(value) <> true) Then
                    Me.bestOfField = value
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
                ' Strings are compared by reference, not by text. Assigning a different String
                ' instance holding the same characters still counts as a change and raises the
                ' event, while assigning the same instance, or Nothing over Nothing, does not.
                ' longName and shortName behave alike.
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
        ''' Raised only after a setter has stored a changed value; ExtensionData never raises it.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Passes this instance and the given name to every attached handler, synchronously on the
        ''' setter's thread. With no handler attached, RaiseEvent does nothing, so setters work on
        ''' an object nobody observes. Being Protected, a subclass can raise it for its own
        ''' properties.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Implements the service interface by delegating to the channel ClientBase builds from the
    ''' endpoint chosen at construction. The instance owns that channel: Close or Dispose ends it.
    ''' Once its communication state becomes Faulted, further calls fail, and a new client must be
    ''' created.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class iLOSwebserviceClient
        Inherits System.ServiceModel.ClientBase(Of iLOSwebservice)
        Implements iLOSwebservice
        
        ''' <summary>
        ''' Uses the one client endpoint configured for this contract in the application
        ''' configuration. The base throws if there is none or more than one.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Picks the configured endpoint with this name, for when several endpoints serve the
        ''' contract.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Takes binding and behaviours from the named endpoint but sends to the given address
        ''' instead of the configured one.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Same as above, with the address given as an EndpointAddress, which can also carry
        ''' identity and headers.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Needs no configuration file: binding and address come from code, so both must match what
        ''' the service exposes.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Every operation has this shape. The Channel property opens the channel on first use,
        ''' then the call blocks until the reply arrives or the binding's send timeout passes.
        ''' Transport errors, timeouts and service faults surface as exceptions from this line;
        ''' nothing here catches them, checks arguments or alters the result.
        ''' </summary>
        Public Function getGamesOfLeague(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer) As clsAllGames Implements iLOSwebservice.getGamesOfLeague
            Return MyBase.Channel.getGamesOfLeague(customerID, userPWD, leagueID)
        End Function
        
        ''' <summary>
        ''' datum goes out as a plain string and is not parsed or checked here.
        ''' </summary>
        Public Function getGamesOfLeagueDateOnly(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal datum As String) As clsAllGames Implements iLOSwebservice.getGamesOfLeagueDateOnly
            Return MyBase.Channel.getGamesOfLeagueDateOnly(customerID, userPWD, leagueID, datum)
        End Function
        
        ''' <summary>
        ''' Returns a bare array rather than a wrapper object; it can be Nothing if the reply
        ''' carries no array, so check before indexing.
        ''' </summary>
        Public Function getGamesOfLeagueGameDayOnly(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal gameday As Integer) As clsSingleGameQuick() Implements iLOSwebservice.getGamesOfLeagueGameDayOnly
            Return MyBase.Channel.getGamesOfLeagueGameDayOnly(customerID, userPWD, leagueID, gameday)
        End Function
        
        Public Function getTeamsOfLeague(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer) As clsAllTeams Implements iLOSwebservice.getTeamsOfLeague
            Return MyBase.Channel.getTeamsOfLeague(customerID, userPWD, leagueID)
        End Function
        
        Public Function getTeamsOfLeagueSortable(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal selectionMode As Integer) As clsAllTeams Implements iLOSwebservice.getTeamsOfLeagueSortable
            Return MyBase.Channel.getTeamsOfLeagueSortable(customerID, userPWD, leagueID, selectionMode)
        End Function
        
        ''' <summary>
        ''' Keyed by divisionID, unlike the league-keyed calls above, yet returns the same
        ''' clsAllTeams wrapper as getTeamsOfLeague.
        ''' </summary>
        Public Function getLeagueStandings(ByVal customerID As Integer, ByVal userPWD As String, ByVal divisionID As Integer) As clsAllTeams Implements iLOSwebservice.getLeagueStandings
            Return MyBase.Channel.getLeagueStandings(customerID, userPWD, divisionID)
        End Function
        
        Public Function getLeagueTable(ByVal customerID As Integer, ByVal userPWD As String, ByVal divisionID As Integer, ByVal gameday As Integer, ByVal AllHomeAway As Integer, ByVal compareDay As Integer) As clsSingleTeam() Implements iLOSwebservice.getLeagueTable
            Return MyBase.Channel.getLeagueTable(customerID, userPWD, divisionID, gameday, AllHomeAway, compareDay)
        End Function
        
        Public Function getLeagueTableFromToGameday(ByVal customerID As Integer, ByVal userPWD As String, ByVal divisionID As Integer, ByVal gamedayFrom As Integer, ByVal gamedayTo As Integer, ByVal AllHomeAway As Integer) As clsSingleTeam() Implements iLOSwebservice.getLeagueTableFromToGameday
            Return MyBase.Channel.getLeagueTableFromToGameday(customerID, userPWD, divisionID, gamedayFrom, gamedayTo, AllHomeAway)
        End Function
        
        Public Function lastCompletedGameDay(ByVal customerID As Integer, ByVal userPWD As String, ByVal divisionID As Integer) As Integer Implements iLOSwebservice.lastCompletedGameDay
            Return MyBase.Channel.lastCompletedGameDay(customerID, userPWD, divisionID)
        End Function
        
        Public Function getPlayersOfTeamOfLeague(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal teamID As Integer) As clsAllPlayers Implements iLOSwebservice.getPlayersOfTeamOfLeague
            Return MyBase.Channel.getPlayersOfTeamOfLeague(customerID, userPWD, leagueID, teamID)
        End Function
        
        ''' <summary>
        ''' Takes no customer ID or password, unlike most operations here; getCALRAFENAtGameTimeSek
        ''' adds only gametimeSek, passed through untouched.
        ''' </summary>
        Public Function getCALRAFEN() As CompleteGameReport Implements iLOSwebservice.getCALRAFEN
            Return MyBase.Channel.getCALRAFEN
        End Function
        
        Public Function getCALRAFENAtGameTimeSek(ByVal gametimeSek As Integer) As CompleteGameReport Implements iLOSwebservice.getCALRAFENAtGameTimeSek
            Return MyBase.Channel.getCALRAFENAtGameTimeSek(gametimeSek)
        End Function
        
        ''' <summary>
        ''' The Boolean comes from the service. The CompleteGameReport is serialized as it stands
        ''' when the call is made, so changes made to it afterwards are not sent.
        ''' </summary>
        Public Function uploadCALRAFEN(ByVal calrafen As CompleteGameReport) As Boolean Implements iLOSwebservice.uploadCALRAFEN
            Return MyBase.Channel.uploadCALRAFEN(calrafen)
        End Function
        
        Public Function getPlayersHiScores(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal seasonLimit As Integer, ByVal positionLimit As Integer, ByVal showPlayersWithZeroGames As Integer) As clsPlayerHiScore() Implements iLOSwebservice.getPlayersHiScores
            Return MyBase.Channel.getPlayersHiScores(customerID, userPWD, leagueID, seasonLimit, positionLimit, showPlayersWithZeroGames)
        End Function
        
        Public Function getPlayersSYTAVIOHiScoresSorted(ByVal customerID As Integer, ByVal userPWD As String, ByVal seasonLimit As Integer, ByVal positionLimit As Integer, ByVal showPlayersWithZeroGames As Integer, ByVal sortParam As Integer) As clsPlayerHiScore() Implements iLOSwebservice.getPlayersSYTAVIOHiScoresSorted
            Return MyBase.Channel.getPlayersSYTAVIOHiScoresSorted(customerID, userPWD, seasonLimit, positionLimit, showPlayersWithZeroGames, sortParam)
        End Function
        
        Public Function getPlayersHiScoresSorted(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal seasonLimit As Integer, ByVal positionLimit As Integer, ByVal showPlayersWithZeroGames As Integer, ByVal sortParam As Integer) As clsPlayerHiScore() Implements iLOSwebservice.getPlayersHiScoresSorted
            Return MyBase.Channel.getPlayersHiScoresSorted(customerID, userPWD, leagueID, seasonLimit, positionLimit, showPlayersWithZeroGames, sortParam)
        End Function
        
        Public Function getOnlineScoringData(ByVal customerID As Integer, ByVal userPWD As String, ByVal gameID As Integer) As clsSingleGame Implements iLOSwebservice.getOnlineScoringData
            Return MyBase.Channel.getOnlineScoringData(customerID, userPWD, gameID)
        End Function
        
        Public Function getFeverValues(ByVal customerID As Integer, ByVal userPWD As String, ByVal divID As Integer, ByVal AllHomeAway As Integer) As clsSingleTeamFeverValues() Implements iLOSwebservice.getFeverValues
            Return MyBase.Channel.getFeverValues(customerID, userPWD, divID, AllHomeAway)
        End Function
        
        ''' <summary>
        ''' Arguments and the returned string pass through unchanged; whatever lesen, daten and code
        ''' select is decided by the service.
        ''' </summary>
        Public Function configureWebservice(ByVal lesen As Boolean, ByVal daten As String, ByVal code As String) As String Implements iLOSwebservice.configureWebservice
            Return MyBase.Channel.configureWebservice(lesen, daten, code)
        End Function
        
        Public Function getSinglePlayerDataSYTAVIO(ByVal customerID As Integer, ByVal userPWD As String, ByVal seasonID As Integer, ByVal pid As Integer) As clsPlayerHiScore Implements iLOSwebservice.getSinglePlayerDataSYTAVIO
            Return MyBase.Channel.getSinglePlayerDataSYTAVIO(customerID, userPWD, seasonID, pid)
        End Function
        
        Public Function getSinglePlayerDataTopscorer(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal seasonLimit As Integer, ByVal pid As Integer) As clsPlayerHiScore Implements iLOSwebservice.getSinglePlayerDataTopscorer
            Return MyBase.Channel.getSinglePlayerDataTopscorer(customerID, userPWD, leagueID, seasonLimit, pid)
        End Function
        
        ''' <summary>
        ''' Each array element is a clsEncounterData filled through its setters during
        ''' deserialization. encounterPhase is sent as given, with no check here against the phase
        ''' values the records carry.
        ''' </summary>
        Public Function getEncounterData(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal encounterPhase As String) As clsEncounterData() Implements iLOSwebservice.getEncounterData
            Return MyBase.Channel.getEncounterData(customerID, userPWD, leagueID, encounterPhase)
        End Function
        
        ''' <summary>
        ''' Returns one clsEncounterData for encounterID within leagueID; the result can be Nothing
        ''' if the reply carries no record.
        ''' </summary>
        Public Function getSingleEncounterData(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal encounterID As Integer) As clsEncounterData Implements iLOSwebservice.getSingleEncounterData
            Return MyBase.Channel.getSingleEncounterData(customerID, userPWD, leagueID, encounterID)
        End Function
        
        ''' <summary>
        ''' Takes the same arguments as getSingleEncounterData but yields clsSingleGameQuick items,
        ''' the type getGamesOfLeagueGameDayOnly also returns.
        ''' </summary>
        Public Function getGamesFromEncounter(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal encounterID As Integer) As clsSingleGameQuick() Implements iLOSwebservice.getGamesFromEncounter
            Return MyBase.Channel.getGamesFromEncounter(customerID, userPWD, leagueID, encounterID)
        End Function
    End Class
End Namespace
