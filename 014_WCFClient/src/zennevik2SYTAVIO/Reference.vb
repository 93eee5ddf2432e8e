' Defines two data-contract types that carry a web service's game and team data between client and
' service, in the service's XML namespace. Both types keep each value in a private field, expose
' it through a property marked as a data member, and raise PropertyChanged from a shared helper
' only when the stored value actually changes. Each type keeps members it does not recognise in
' ExtensionData so they can be sent back unchanged. The option lines forbid implicit narrowing
' conversions, late binding and undeclared variables everywhere below.
Option Strict On
Option Explicit On


Namespace zennevik2SYTAVIO
    
    ''' <summary>
    ''' Describes one game: its date, status, phase, score, live clock and the ids and names of both
    ''' sides. The contract Name and Namespace must match what the service sends, character for
    ''' character, or the serializer will not match incoming elements to this class. Because
    ''' SerializableAttribute is also present, the private fields themselves are what gets written
    ''' by the formatters that use it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.SerializableAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsSingleGameQuick", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice")>  _
    Public Class clsSingleGameQuick
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds members that arrive in the message but have no matching property, so a received
        ''' object can be re-sent without losing them. NonSerialized keeps it out of the field-based
        ''' formatters, so those formats drop unknown members.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets field-based deserialization accept older data that lacks this field.
        ''' The field then keeps its default: Date.MinValue here, 0 for the Integer fields and
        ''' Nothing for the String fields.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gameDateField As Date
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gameEndedInPhaseField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gameEndedInPhaseSTRField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gameNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gameStatusField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gameStatusAsTextField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gamedayField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gameidField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsAField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsBField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lastOnlineScoringActionField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lastchangeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private liveTimeMMSSField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private teamAidField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private teamAseasonalLongNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private teamAseasonalShortNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private teamBidField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private teamBseasonalLongNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private teamBseasonalShortNameField As String
        
        ''' <summary>
        ''' Read and written by the data-contract serializer itself, which is why it carries no
        ''' DataMember attribute. The setter raises no change event.
        ''' </summary>
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Each DataMember has no explicit Name, so the property name is the element name on the
        ''' wire, and renaming a property breaks the match with the service. With no Order given,
        ''' members are written in alphabetical order.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gameDate() As Date
            Get
                Return Me.gameDateField
            End Get
            Set
                ' Date.Equals compares ticks only, so assigning the same moment with a different
                ' Kind raises no event and leaves the old Kind stored.
                If (Me.gameDateField.Equals(value) = False) Then
                    Me.gameDateField = value
                    Me.RaisePropertyChanged("gameDate")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gameEndedInPhase() As Integer
            Get
                Return Me.gameEndedInPhaseField
            End Get
            Set
                ' Integer comparison by value: assigning 3 when the field already holds 3 does
                ' nothing, and assigning 4 stores it and raises "gameEndedInPhase".
                If (Me.gameEndedInPhaseField.Equals(value) = False) Then
                    Me.gameEndedInPhaseField = value
                    Me.RaisePropertyChanged("gameEndedInPhase")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gameEndedInPhaseSTR() As String
            Get
                Return Me.gameEndedInPhaseSTRField
            End Get
            Set
                ' Strings are compared by reference, not content, so a different String instance
                ' with equal text still raises the event. Assigning Nothing when the field is
                ' already Nothing raises nothing, because ReferenceEquals(Nothing, Nothing) is
                ' True.
                If (Object.ReferenceEquals(Me.gameEndedInPhaseSTRField, value) = False) Then
                    Me.gameEndedInPhaseSTRField = value
                    Me.RaisePropertyChanged("gameEndedInPhaseSTR")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gameName() As String
            Get
                Return Me.gameNameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.gameNameField, value) = False) Then
                    Me.gameNameField = value
                    Me.RaisePropertyChanged("gameName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gameStatus() As Integer
            Get
                Return Me.gameStatusField
            End Get
            Set
                ' Only the numeric status is compared here, and gameStatusAsText is updated
                ' separately, so the two can disagree if a caller sets just one of them.
                If (Me.gameStatusField.Equals(value) = False) Then
                    Me.gameStatusField = value
                    Me.RaisePropertyChanged("gameStatus")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gameStatusAsText() As String
            Get
                Return Me.gameStatusAsTextField
            End Get
            Set
                If (Object.ReferenceEquals(Me.gameStatusAsTextField, value) = False) Then
                    Me.gameStatusAsTextField = value
                    Me.RaisePropertyChanged("gameStatusAsText")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gameday() As Integer
            Get
                Return Me.gamedayField
            End Get
            Set
                If (Me.gamedayField.Equals(value) = False) Then
                    Me.gamedayField = value
                    Me.RaisePropertyChanged("gameday")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gameid() As Integer
            Get
                Return Me.gameidField
            End Get
            Set
                If (Me.gameidField.Equals(value) = False) Then
                    Me.gameidField = value
                    Me.RaisePropertyChanged("gameid")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalsA() As Integer
            Get
                Return Me.goalsAField
            End Get
            Set
                ' Worked case: goalsA goes 2 then 2, with no event; then 3, raising "goalsA" once.
                ' goalsB is independent, so a score change touching both sides raises two events.
                If (Me.goalsAField.Equals(value) = False) Then
                    Me.goalsAField = value
                    Me.RaisePropertyChanged("goalsA")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalsB() As Integer
            Get
                Return Me.goalsBField
            End Get
            Set
                If (Me.goalsBField.Equals(value) = False) Then
                    Me.goalsBField = value
                    Me.RaisePropertyChanged("goalsB")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property lastOnlineScoringAction() As String
            Get
                Return Me.lastOnlineScoringActionField
            End Get
            Set
                ' Same reference test as the other strings: a freshly built equal string from each
                ' poll still notifies listeners every time.
                If (Object.ReferenceEquals(Me.lastOnlineScoringActionField, value) = False) Then
                    Me.lastOnlineScoringActionField = value
                    Me.RaisePropertyChanged("lastOnlineScoringAction")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property lastchange() As String
            Get
                Return Me.lastchangeField
            End Get
            Set
                If (Object.ReferenceEquals(Me.lastchangeField, value) = False) Then
                    Me.lastchangeField = value
                    Me.RaisePropertyChanged("lastchange")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property liveTimeMMSS() As String
            Get
                Return Me.liveTimeMMSSField
            End Get
            Set
                If (Object.ReferenceEquals(Me.liveTimeMMSSField, value) = False) Then
                    Me.liveTimeMMSSField = value
                    Me.RaisePropertyChanged("liveTimeMMSS")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property teamAid() As Integer
            Get
                Return Me.teamAidField
            End Get
            Set
                ' The team ids are plain integers with no link enforced to the name properties
                ' below. Changing teamAid leaves teamAseasonalLongName as it was until it is set
                ' too.
                If (Me.teamAidField.Equals(value) = False) Then
                    Me.teamAidField = value
                    Me.RaisePropertyChanged("teamAid")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property teamAseasonalLongName() As String
            Get
                Return Me.teamAseasonalLongNameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.teamAseasonalLongNameField, value) = False) Then
                    Me.teamAseasonalLongNameField = value
                    Me.RaisePropertyChanged("teamAseasonalLongName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property teamAseasonalShortName() As String
            Get
                Return Me.teamAseasonalShortNameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.teamAseasonalShortNameField, value) = False) Then
                    Me.teamAseasonalShortNameField = value
                    Me.RaisePropertyChanged("teamAseasonalShortName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property teamBid() As Integer
            Get
                Return Me.teamBidField
            End Get
            Set
                If (Me.teamBidField.Equals(value) = False) Then
                    Me.teamBidField = value
                    Me.RaisePropertyChanged("teamBid")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property teamBseasonalLongName() As String
            Get
                Return Me.teamBseasonalLongNameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.teamBseasonalLongNameField, value) = False) Then
                    Me.teamBseasonalLongNameField = value
                    Me.RaisePropertyChanged("teamBseasonalLongName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property teamBseasonalShortName() As String
            Get
                Return Me.teamBseasonalShortNameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.teamBseasonalShortNameField, value) = False) Then
                    Me.teamBseasonalShortNameField = value
                    Me.RaisePropertyChanged("teamBseasonalShortName")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' No handlers are attached while the serializer fills a new instance, so its property
        ''' setters fire nothing until the caller subscribes.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Shared by every property setter, and each setter passes its own property name as a
        ''' literal. Renaming a property without updating that literal makes bound listeners watch
        ''' the wrong name.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' PropertyChangedEvent is the hidden backing field that Visual Basic creates for the
            ' event. Copying it to a local first means a handler removed on another thread between
            ' the check and the call cannot turn the call into a null reference.
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Wraps the list of teams the service returns, under the same namespace and with the same
    ''' notification and extension-data pattern as the game class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.SerializableAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsAllTeams", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice")>  _
    Public Class clsAllTeams
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Left at Nothing when the message has no allTeams element, so callers must check for
        ''' Nothing before looping. An empty element yields a zero-length array instead.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private allTeamsField() As clsSingleTeam
        
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property allTeams() As clsSingleTeam()
            Get
                Return Me.allTeamsField
            End Get
            Set
                ' The array is compared by reference, so replacing or editing elements inside the
                ' existing array raises no event. Only assigning a different array instance
                ' notifies listeners.
                If (Object.ReferenceEquals(Me.allTeamsField, value) = False) Then
                    Me.allTeamsField = value
                    Me.RaisePropertyChanged("allTeams")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Same local copy of the handler as in the game class, for the same reason, so a
            ' concurrent unsubscribe cannot cause a null call.
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
