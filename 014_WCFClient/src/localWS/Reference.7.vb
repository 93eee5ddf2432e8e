' Provides the client side of a league web service. clsEncounterData is a data contract for
' encounters that the service returns, and iLOSwebserviceClient is a ClientBase proxy. Each proxy
' method forwards its arguments unchanged to the channel for the contract interface and returns
' the reply. The constructors choose the endpoint, either by configuration name or by an explicit
' binding and address, and the channel is created on first use. clsEncounterData keeps each wire
' value in a private field and raises PropertyChanged only when a setter changes it; elements it
' does not know are kept in ExtensionData so they survive a round trip.
Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace localWS
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsEncounterData", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice"),  _
     System.SerializableAttribute()>  _
    Public Class clsEncounterData
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds XML elements the contract does not define. NonSerialized excludes it from binary
        ''' serialization under SerializableAttribute, while DataContractSerializer fills and writes
        ''' it through the ExtensionData property.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField on each backing field lets binary deserialization accept data that lacks
        ''' the field, leaving it at its default (0, False or Nothing) instead of failing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private bestOfField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private divisionIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private encounterIDField As Integer
        
        ''' <summary>
        ''' String fields start as Nothing, so encounterPhase, longName and shortName read Nothing
        ''' until a value is supplied.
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
        ''' Browsable(False) hides this from property grids. DataContractSerializer writes the
        ''' stored unknown elements back out when this object is serialized again, so setting it to
        ''' Nothing drops them.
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
        ''' DataMember with no Name or Order makes the property name the wire element name and
        ''' places it in alphabetical order among the members. Renaming a property therefore breaks
        ''' matching with the service's clsEncounterData.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property bestOf() As Integer
            Get
                Return Me.bestOfField
            End Get
            Set
                ' Integer Equals compares by value: setting bestOf to 5 when it already holds 5
                ' skips both the store and the event, while changing 5 to 7 stores 7 and raises
                ' PropertyChanged("bestOf").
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
                    ' The string passed to RaisePropertyChanged must equal the property name
                    ' exactly, because bound listeners match on it.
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
                ' ReferenceEquals compares instances, not text. Assigning a separately built
                ' string with the same characters as the current value still stores it and raises
                ' the event; assigning the very same instance, or Nothing over Nothing, does not.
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
                ' Nothing ties gamesWonTeamA and gamesWonTeamB to bestOf or isDecided; each setter
                ' accepts any Integer on its own.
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
                ' Boolean Equals means only a flip between True and False stores and notifies.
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
                ' Team identifiers are plain integers with no validation; 0 is also what remains
                ' after deserializing data that omits them, since the members are not marked
                ' required.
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
        ''' Declared through INotifyPropertyChanged so data bindings can subscribe. This object
        ''' keeps a reference to every subscriber until its handler is removed.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so derived classes can notify with their own property names. RaiseEvent does
        ''' nothing when no handler is attached, so setters need no check before raising.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' ClientBase creates and owns the channel, and each method below passes its arguments to
    ''' MyBase.Channel in the same order and returns the reply, with no caching, retries or
    ''' validation in between. A call that faults leaves the client in the Faulted state; from then
    ''' on it must be aborted and a new instance created.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class iLOSwebserviceClient
        Inherits System.ServiceModel.ClientBase(Of WCFClient.localWS.iLOSwebservice)
        Implements WCFClient.localWS.iLOSwebservice
        
        ''' <summary>
        ''' Uses the one endpoint in configuration whose contract matches this proxy; configuration
        ''' with none or with several such endpoints makes construction throw.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Selects the endpoint element by its name attribute, which is needed when several
        ''' endpoints exist for the contract.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Takes the binding and behaviors from the named endpoint but sends to remoteAddress,
        ''' which must parse as an absolute URI.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Same as the string overload, but the EndpointAddress can also carry identity and address
        ''' headers.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Needs no configuration at all, because binding and address are both supplied in code.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' The first access to Channel creates the channel. Service-side errors surface as
        ''' FaultException, and transport failures as CommunicationException or TimeoutException.
        ''' </summary>
        Public Function getGamesOfLeague(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer) As clsAllGames Implements WCFClient.localWS.iLOSwebservice.getGamesOfLeague
            Return MyBase.Channel.getGamesOfLeague(customerID, userPWD, leagueID)
        End Function
        
        ''' <summary>
        ''' datum is sent as text exactly as given; nothing here checks its format.
        ''' </summary>
        Public Function getGamesOfLeagueDateOnly(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal datum As String) As clsAllGames Implements WCFClient.localWS.iLOSwebservice.getGamesOfLeagueDateOnly
            Return MyBase.Channel.getGamesOfLeagueDateOnly(customerID, userPWD, leagueID, datum)
        End Function
        
        ''' <summary>
        ''' Unlike getGamesOfLeague, which returns a clsAllGames object, this returns an array of
        ''' clsSingleGameQuick for the one gameday given.
        ''' </summary>
        Public Function getGamesOfLeagueGameDayOnly(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal gameday As Integer) As clsSingleGameQuick() Implements WCFClient.localWS.iLOSwebservice.getGamesOfLeagueGameDayOnly
            Return MyBase.Channel.getGamesOfLeagueGameDayOnly(customerID, userPWD, leagueID, gameday)
        End Function
        
        Public Function getTeamsOfLeague(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer) As clsAllTeams Implements WCFClient.localWS.iLOSwebservice.getTeamsOfLeague
            Return MyBase.Channel.getTeamsOfLeague(customerID, userPWD, leagueID)
        End Function
        
        ''' <summary>
        ''' selectionMode is forwarded unchecked; this extra argument is the only difference in
        ''' signature from getTeamsOfLeague.
        ''' </summary>
        Public Function getTeamsOfLeagueSortable(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal selectionMode As Integer) As clsAllTeams Implements WCFClient.localWS.iLOSwebservice.getTeamsOfLeagueSortable
            Return MyBase.Channel.getTeamsOfLeagueSortable(customerID, userPWD, leagueID, selectionMode)
        End Function
        
        ''' <summary>
        ''' Keyed by divisionID, where the calls above take leagueID. Both are plain integers, so
        ''' passing one for the other goes unnoticed here.
        ''' </summary>
        Public Function getLeagueStandings(ByVal customerID As Integer, ByVal userPWD As String, ByVal divisionID As Integer) As clsAllTeams Implements WCFClient.localWS.iLOSwebservice.getLeagueStandings
            Return MyBase.Channel.getLeagueStandings(customerID, userPWD, divisionID)
        End Function
        
        ''' <summary>
        ''' Four of the six arguments are integers in a row, so swapping gameday and compareDay at a
        ''' call site still compiles and is sent as given.
        ''' </summary>
        Public Function getLeagueTable(ByVal customerID As Integer, ByVal userPWD As String, ByVal divisionID As Integer, ByVal gameday As Integer, ByVal AllHomeAway As Integer, ByVal compareDay As Integer) As clsSingleTeam() Implements WCFClient.localWS.iLOSwebservice.getLeagueTable
            Return MyBase.Channel.getLeagueTable(customerID, userPWD, divisionID, gameday, AllHomeAway, compareDay)
        End Function
        
        ''' <summary>
        ''' There is no check that gamedayFrom is not above gamedayTo; a range such as 10 to 3 is
        ''' sent unchanged and its handling is left to the service.
        ''' </summary>
        Public Function getLeagueTableFromToGameday(ByVal customerID As Integer, ByVal userPWD As String, ByVal divisionID As Integer, ByVal gamedayFrom As Integer, ByVal gamedayTo As Integer, ByVal AllHomeAway As Integer) As clsSingleTeam() Implements WCFClient.localWS.iLOSwebservice.getLeagueTableFromToGameday
            Return MyBase.Channel.getLeagueTableFromToGameday(customerID, userPWD, divisionID, gamedayFrom, gamedayTo, AllHomeAway)
        End Function
        
        ''' <summary>
        ''' The reply is a value-type Integer, so it can never be Nothing.
        ''' </summary>
        Public Function lastCompletedGameDay(ByVal customerID As Integer, ByVal userPWD As String, ByVal divisionID As Integer) As Integer Implements WCFClient.localWS.iLOSwebservice.lastCompletedGameDay
            Return MyBase.Channel.lastCompletedGameDay(customerID, userPWD, divisionID)
        End Function
        
        Public Function getPlayersOfTeamOfLeague(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal teamID As Integer) As clsAllPlayers Implements WCFClient.localWS.iLOSwebservice.getPlayersOfTeamOfLeague
            Return MyBase.Channel.getPlayersOfTeamOfLeague(customerID, userPWD, leagueID, teamID)
        End Function
        
        ''' <summary>
        ''' getCALRAFEN is a parameterless method, not a property; VB allows calling it without
        ''' parentheses.
        ''' </summary>
        Public Function getCALRAFEN() As CompleteGameReport Implements WCFClient.localWS.iLOSwebservice.getCALRAFEN
            ' Sends no customerID or userPWD, unlike the league queries.
            Return MyBase.Channel.getCALRAFEN
        End Function
        
        Public Function getCALRAFENAtGameTimeSek(ByVal gametimeSek As Integer) As CompleteGameReport Implements WCFClient.localWS.iLOSwebservice.getCALRAFENAtGameTimeSek
            ' gametimeSek is forwarded with no range check, so negative values reach the service.
            Return MyBase.Channel.getCALRAFENAtGameTimeSek(gametimeSek)
        End Function
        
        Public Function uploadCALRAFEN(ByVal calrafen As CompleteGameReport) As Boolean Implements WCFClient.localWS.iLOSwebservice.uploadCALRAFEN
            ' The whole report graph is serialized into the request, and the call blocks until the
            ' Boolean reply arrives; the report object is not changed here.
            Return MyBase.Channel.uploadCALRAFEN(calrafen)
        End Function
        
        Public Function getPlayersHiScores(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal seasonLimit As Integer, ByVal positionLimit As Integer, ByVal showPlayersWithZeroGames As Integer) As clsPlayerHiScore() Implements WCFClient.localWS.iLOSwebservice.getPlayersHiScores
            ' showPlayersWithZeroGames is an Integer, not a Boolean, so any value, not only 0 or
            ' 1, is passed through.
            Return MyBase.Channel.getPlayersHiScores(customerID, userPWD, leagueID, seasonLimit, positionLimit, showPlayersWithZeroGames)
        End Function
        
        Public Function getPlayersSYTAVIOHiScoresSorted(ByVal customerID As Integer, ByVal userPWD As String, ByVal seasonLimit As Integer, ByVal positionLimit As Integer, ByVal showPlayersWithZeroGames As Integer, ByVal sortParam As Integer) As clsPlayerHiScore() Implements WCFClient.localWS.iLOSwebservice.getPlayersSYTAVIOHiScoresSorted
            ' Takes no leagueID, unlike getPlayersHiScoresSorted; the remaining arguments keep the
            ' same order.
            Return MyBase.Channel.getPlayersSYTAVIOHiScoresSorted(customerID, userPWD, seasonLimit, positionLimit, showPlayersWithZeroGames, sortParam)
        End Function
        
        Public Function getPlayersHiScoresSorted(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal seasonLimit As Integer, ByVal positionLimit As Integer, ByVal showPlayersWithZeroGames As Integer, ByVal sortParam As Integer) As clsPlayerHiScore() Implements WCFClient.localWS.iLOSwebservice.getPlayersHiScoresSorted
            ' Same arguments as getPlayersHiScores, with sortParam added last.
            Return MyBase.Channel.getPlayersHiScoresSorted(customerID, userPWD, leagueID, seasonLimit, positionLimit, showPlayersWithZeroGames, sortParam)
        End Function
        
        Public Function getOnlineScoringData(ByVal customerID As Integer, ByVal userPWD As String, ByVal gameID As Integer) As clsSingleGame Implements WCFClient.localWS.iLOSwebservice.getOnlineScoringData
            ' Returns one clsSingleGame for the given gameID rather than an array.
            Return MyBase.Channel.getOnlineScoringData(customerID, userPWD, gameID)
        End Function
        
        Public Function getFeverValues(ByVal customerID As Integer, ByVal userPWD As String, ByVal divID As Integer, ByVal AllHomeAway As Integer) As clsSingleTeamFeverValues() Implements WCFClient.localWS.iLOSwebservice.getFeverValues
            ' AllHomeAway is the same Integer selector passed to getLeagueTable and
            ' getLeagueTableFromToGameday, and it is forwarded unchecked here too.
            Return MyBase.Channel.getFeverValues(customerID, userPWD, divID, AllHomeAway)
        End Function
        
        Public Function configureWebservice(ByVal lesen As Boolean, ByVal daten As String, ByVal code As String) As String Implements WCFClient.localWS.iLOSwebservice.configureWebservice
            ' Takes no customerID or userPWD. lesen, daten and code are forwarded as given, and
            ' the String reply is returned unchanged.
            Return MyBase.Channel.configureWebservice(lesen, daten, code)
        End Function
        
        Public Function getSinglePlayerDataSYTAVIO(ByVal customerID As Integer, ByVal userPWD As String, ByVal seasonID As Integer, ByVal pid As Integer) As clsPlayerHiScore Implements WCFClient.localWS.iLOSwebservice.getSinglePlayerDataSYTAVIO
            ' Selects the player by seasonID and pid, while getSinglePlayerDataTopscorer takes
            ' leagueID and seasonLimit before pid.
            Return MyBase.Channel.getSinglePlayerDataSYTAVIO(customerID, userPWD, seasonID, pid)
        End Function
        
        Public Function getSinglePlayerDataTopscorer(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal seasonLimit As Integer, ByVal pid As Integer) As clsPlayerHiScore Implements WCFClient.localWS.iLOSwebservice.getSinglePlayerDataTopscorer
            Return MyBase.Channel.getSinglePlayerDataTopscorer(customerID, userPWD, leagueID, seasonLimit, pid)
        End Function
        
        ''' <summary>
        ''' The deserializer fills each clsEncounterData through its setters before the array is
        ''' returned. No handler can be subscribed yet, so the caller receives no PropertyChanged
        ''' events for the received values.
        ''' </summary>
        Public Function getEncounterData(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal encounterPhase As String) As clsEncounterData() Implements WCFClient.localWS.iLOSwebservice.getEncounterData
            Return MyBase.Channel.getEncounterData(customerID, userPWD, leagueID, encounterPhase)
        End Function
        
        Public Function getSingleEncounterData(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal encounterID As Integer) As clsEncounterData Implements WCFClient.localWS.iLOSwebservice.getSingleEncounterData
            ' Single-object counterpart of getEncounterData, selected by encounterID instead of
            ' encounterPhase.
            Return MyBase.Channel.getSingleEncounterData(customerID, userPWD, leagueID, encounterID)
        End Function
        
        Public Function getGamesFromEncounter(ByVal customerID As Integer, ByVal userPWD As String, ByVal leagueID As Integer, ByVal encounterID As Integer) As clsSingleGameQuick() Implements WCFClient.localWS.iLOSwebservice.getGamesFromEncounter
            ' Returns the games of one encounter as the same quick element type that
            ' getGamesOfLeagueGameDayOnly returns.
            Return MyBase.Channel.getGamesFromEncounter(customerID, userPWD, leagueID, encounterID)
        End Function
    End Class
End Namespace
