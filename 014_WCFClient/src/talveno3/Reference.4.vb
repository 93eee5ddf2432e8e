' Defines two serializable data contracts for messages exchanged with a WCF service: one carries
' the state of a single game, and the other carries an integer time plus two jersey strings. Each
' class keeps its values in private backing fields and exposes them through DataMember properties.
' Each data member setter raises PropertyChanged only when the stored value actually changes, so
' bound UI refreshes. Unrecognized members of incoming messages are parked in ExtensionData and
' written out again on reserialization. Neither class holds state beyond these fields, and no call
' order is required.
Namespace talveno3
    
    ''' <summary>
    ''' The contract Name and XML namespace in this attribute must match what the service emits, or
    ''' DataContractSerializer will not map incoming elements to this type. Renaming the VB class is
    ''' harmless as long as Name stays the same. DebuggerStepThrough makes the debugger step over
    ''' these accessors, so stopping inside one needs an explicit breakpoint. Serializable also
    ''' allows the field-based formatters, which work on the private fields rather than on the
    ''' properties.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsGamedata", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice"),  _
     System.SerializableAttribute()>  _
    Public Class clsGamedata
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds XML elements the contract does not know about. DataContractSerializer fills it on
        ''' read and emits it again on write, so extra data sent by the service survives a round
        ''' trip through this client. NonSerialized excludes it from field-based formatters such as
        ''' BinaryFormatter, so those never carry the unknown data.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField on each backing field lets the field-based formatters read payloads that
        ''' lack the field, leaving it at its default: 0 for numbers, Nothing for strings, False for
        ''' Boolean and Date.MinValue for dates. DataContractSerializer goes through the DataMember
        ''' properties instead. Since none is marked IsRequired, an element missing from a message
        ''' likewise leaves the default.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AttendanceField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PLAYFIELD_LONGSIDE_METERSField As Double
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PLAYFIELD_SHORTSIDE_METERSField As Double
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private RealGameEndField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private RealGameStartField As String
        
        ''' <summary>
        ''' An absent element leaves Date.MinValue here, which cannot be told apart from a value
        ''' that really is MinValue.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ScheduledGameStartField As Date
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private commentField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private createdByField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private currentGameTimeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private currentGameTimeAsTextField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private currentPeriodField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private divisionIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private eventNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gameEndPeriodField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gameEndTimeSecondsField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gameTieingGoalPlayerIDAwayField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gameTieingGoalPlayerIDHomeField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gameWinningGoalPlayerIDAwayField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gameWinningGoalPlayerIDHomeField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gameidField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gamenameField As String
        
        ''' <summary>
        ''' A 64-bit Long, despite the method-like name. It is a plain data member serialized under
        ''' the element name getTimestamp.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private getTimestampField As Long
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private hasGWSField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lastActionGameTimeAsMMSSField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private overtimeLengthSecField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private overtimeNumField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private periodLengthSecField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private periodNumField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private venueIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private venueNameOnGRField As String
        
        ''' <summary>
        ''' Browsable(false) hides this from property grids and designer binding lists. Its setter
        ''' raises no PropertyChanged, so replacing the extension data is invisible to bound UI.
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
        ''' DataMember without a Name uses the property name as the element name, so Attendance must
        ''' match the service's casing exactly. With no Order set, DataContractSerializer writes
        ''' members in ordinal alphabetical order, where uppercase sorts before lowercase.
        ''' Attendance through ScheduledGameStart therefore precede comment through venueNameOnGR,
        ''' which matches declaration order here.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Attendance() As Integer
            Get
                Return Me.AttendanceField
            End Get
            Set
                ' The change check skips assignments of the current value, so setting Attendance
                ' to 5000 twice raises PropertyChanged only on the first call. The field is
                ' written before the event, so handlers that read the property see the new value.
                If (Me.AttendanceField.Equals(value) <> true) Then
                    Me.AttendanceField = value
                    Me.RaisePropertyChanged("Attendance")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PLAYFIELD_LONGSIDE_METERS() As Double
            Get
                Return Me.PLAYFIELD_LONGSIDE_METERSField
            End Get
            Set
                ' Double.Equals counts NaN as equal to NaN and 0.0 as equal to -0.0. So assigning
                ' NaN over NaN raises nothing, and assigning -0.0 when the field holds 0.0 leaves
                ' 0.0 stored with no event.
                If (Me.PLAYFIELD_LONGSIDE_METERSField.Equals(value) <> true) Then
                    Me.PLAYFIELD_LONGSIDE_METERSField = value
                    Me.RaisePropertyChanged("PLAYFIELD_LONGSIDE_METERS")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PLAYFIELD_SHORTSIDE_METERS() As Double
            Get
                Return Me.PLAYFIELD_SHORTSIDE_METERSField
            End Get
            Set
                If (Me.PLAYFIELD_SHORTSIDE_METERSField.Equals(value) <> true) Then
                    Me.PLAYFIELD_SHORTSIDE_METERSField = value
                    Me.RaisePropertyChanged("PLAYFIELD_SHORTSIDE_METERS")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property RealGameEnd() As String
            Get
                Return Me.RealGameEndField
            End Get
            Set
                ' String setters compare references, not contents. Assigning a different String
                ' instance with the same text, such as a freshly deserialized "Final" over an
                ' older "Final", replaces the field and raises PropertyChanged. Nothing over
                ' Nothing, or the very same instance, does nothing. Nothing and an empty string
                ' are different references, so switching between them notifies.
                If (Object.ReferenceEquals(Me.RealGameEndField, value) <> true) Then
                    Me.RealGameEndField = value
                    Me.RaisePropertyChanged("RealGameEnd")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property RealGameStart() As String
            Get
                Return Me.RealGameStartField
            End Get
            Set
                If (Object.ReferenceEquals(Me.RealGameStartField, value) <> true) Then
                    Me.RealGameStartField = value
                    Me.RaisePropertyChanged("RealGameStart")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ScheduledGameStart() As Date
            Get
                Return Me.ScheduledGameStartField
            End Get
            Set
                ' Date.Equals compares ticks only and ignores Kind. Assigning a Utc value with the
                ' same ticks over a Local one counts as unchanged, so the field keeps the old Kind
                ' and no event fires.
                If (Me.ScheduledGameStartField.Equals(value) <> true) Then
                    Me.ScheduledGameStartField = value
                    Me.RaisePropertyChanged("ScheduledGameStart")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property comment() As String
            Get
                Return Me.commentField
            End Get
            Set
                If (Object.ReferenceEquals(Me.commentField, value) <> true) Then
                    Me.commentField = value
                    Me.RaisePropertyChanged("comment")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property createdBy() As String
            Get
                Return Me.createdByField
            End Get
            Set
                If (Object.ReferenceEquals(Me.createdByField, value) <> true) Then
                    Me.createdByField = value
                    Me.RaisePropertyChanged("createdBy")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property currentGameTime() As String
            Get
                Return Me.currentGameTimeField
            End Get
            Set
                If (Object.ReferenceEquals(Me.currentGameTimeField, value) <> true) Then
                    Me.currentGameTimeField = value
                    Me.RaisePropertyChanged("currentGameTime")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property currentGameTimeAsText() As String
            Get
                Return Me.currentGameTimeAsTextField
            End Get
            Set
                If (Object.ReferenceEquals(Me.currentGameTimeAsTextField, value) <> true) Then
                    Me.currentGameTimeAsTextField = value
                    Me.RaisePropertyChanged("currentGameTimeAsText")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' currentPeriod, periodNum and overtimeNum are independent integers. Nothing in this class
        ''' keeps them consistent with one another; each setter stores whatever it is given.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property currentPeriod() As Integer
            Get
                Return Me.currentPeriodField
            End Get
            Set
                If (Me.currentPeriodField.Equals(value) <> true) Then
                    Me.currentPeriodField = value
                    Me.RaisePropertyChanged("currentPeriod")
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
        Public Property eventName() As String
            Get
                Return Me.eventNameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.eventNameField, value) <> true) Then
                    Me.eventNameField = value
                    Me.RaisePropertyChanged("eventName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gameEndPeriod() As Integer
            Get
                Return Me.gameEndPeriodField
            End Get
            Set
                If (Me.gameEndPeriodField.Equals(value) <> true) Then
                    Me.gameEndPeriodField = value
                    Me.RaisePropertyChanged("gameEndPeriod")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' gameEndTimeSeconds and gameEndPeriod are numeric, while currentGameTime,
        ''' currentGameTimeAsText and lastActionGameTimeAsMMSS are strings. This class has no
        ''' conversion between the numeric and text forms.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gameEndTimeSeconds() As Integer
            Get
                Return Me.gameEndTimeSecondsField
            End Get
            Set
                If (Me.gameEndTimeSecondsField.Equals(value) <> true) Then
                    Me.gameEndTimeSecondsField = value
                    Me.RaisePropertyChanged("gameEndTimeSeconds")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gameTieingGoalPlayerIDAway() As Integer
            Get
                Return Me.gameTieingGoalPlayerIDAwayField
            End Get
            Set
                If (Me.gameTieingGoalPlayerIDAwayField.Equals(value) <> true) Then
                    Me.gameTieingGoalPlayerIDAwayField = value
                    Me.RaisePropertyChanged("gameTieingGoalPlayerIDAway")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gameTieingGoalPlayerIDHome() As Integer
            Get
                Return Me.gameTieingGoalPlayerIDHomeField
            End Get
            Set
                If (Me.gameTieingGoalPlayerIDHomeField.Equals(value) <> true) Then
                    Me.gameTieingGoalPlayerIDHomeField = value
                    Me.RaisePropertyChanged("gameTieingGoalPlayerIDHome")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gameWinningGoalPlayerIDAway() As Integer
            Get
                Return Me.gameWinningGoalPlayerIDAwayField
            End Get
            Set
                If (Me.gameWinningGoalPlayerIDAwayField.Equals(value) <> true) Then
                    Me.gameWinningGoalPlayerIDAwayField = value
                    Me.RaisePropertyChanged("gameWinningGoalPlayerIDAway")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gameWinningGoalPlayerIDHome() As Integer
            Get
                Return Me.gameWinningGoalPlayerIDHomeField
            End Get
            Set
                If (Me.gameWinningGoalPlayerIDHomeField.Equals(value) <> true) Then
                    Me.gameWinningGoalPlayerIDHomeField = value
                    Me.RaisePropertyChanged("gameWinningGoalPlayerIDHome")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gameid() As Integer
            Get
                Return Me.gameidField
            End Get
            Set
                If (Me.gameidField.Equals(value) <> true) Then
                    Me.gameidField = value
                    Me.RaisePropertyChanged("gameid")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gamename() As String
            Get
                Return Me.gamenameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.gamenameField, value) <> true) Then
                    Me.gamenameField = value
                    Me.RaisePropertyChanged("gamename")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property getTimestamp() As Long
            Get
                Return Me.getTimestampField
            End Get
            Set
                If (Me.getTimestampField.Equals(value) <> true) Then
                    Me.getTimestampField = value
                    Me.RaisePropertyChanged("getTimestamp")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Boolean.Equals is a plain True/False comparison. An absent element deserializes as
        ''' False, which cannot be told apart from an explicit False.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property hasGWS() As Boolean
            Get
                Return Me.hasGWSField
            End Get
            Set
                If (Me.hasGWSField.Equals(value) <> true) Then
                    Me.hasGWSField = value
                    Me.RaisePropertyChanged("hasGWS")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property lastActionGameTimeAsMMSS() As String
            Get
                Return Me.lastActionGameTimeAsMMSSField
            End Get
            Set
                If (Object.ReferenceEquals(Me.lastActionGameTimeAsMMSSField, value) <> true) Then
                    Me.lastActionGameTimeAsMMSSField = value
                    Me.RaisePropertyChanged("lastActionGameTimeAsMMSS")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property overtimeLengthSec() As Integer
            Get
                Return Me.overtimeLengthSecField
            End Get
            Set
                If (Me.overtimeLengthSecField.Equals(value) <> true) Then
                    Me.overtimeLengthSecField = value
                    Me.RaisePropertyChanged("overtimeLengthSec")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property overtimeNum() As Integer
            Get
                Return Me.overtimeNumField
            End Get
            Set
                If (Me.overtimeNumField.Equals(value) <> true) Then
                    Me.overtimeNumField = value
                    Me.RaisePropertyChanged("overtimeNum")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property periodLengthSec() As Integer
            Get
                Return Me.periodLengthSecField
            End Get
            Set
                If (Me.periodLengthSecField.Equals(value) <> true) Then
                    Me.periodLengthSecField = value
                    Me.RaisePropertyChanged("periodLengthSec")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property periodNum() As Integer
            Get
                Return Me.periodNumField
            End Get
            Set
                If (Me.periodNumField.Equals(value) <> true) Then
                    Me.periodNumField = value
                    Me.RaisePropertyChanged("periodNum")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property venueID() As Integer
            Get
                Return Me.venueIDField
            End Get
            Set
                If (Me.venueIDField.Equals(value) <> true) Then
                    Me.venueIDField = value
                    Me.RaisePropertyChanged("venueID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property venueNameOnGR() As String
            Get
                Return Me.venueNameOnGRField
            End Get
            Set
                If (Object.ReferenceEquals(Me.venueNameOnGRField, value) <> true) Then
                    Me.venueNameOnGRField = value
                    Me.RaisePropertyChanged("venueNameOnGR")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Implements INotifyPropertyChanged so binding engines can subscribe. Until something
        ''' subscribes, RaiseEvent has no handlers to call and returns at once, so setters that run
        ''' during deserialization notify nobody.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Single funnel for every notification in this class. The name passed must equal the
        ''' property name exactly, including case such as gameid or PLAYFIELD_LONGSIDE_METERS, or
        ''' bindings listening for that property will not refresh. It is Protected, so a derived
        ''' class can notify for its own properties.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Handlers run synchronously on the calling thread, inside the setter, after the field
            ' has been updated. An exception thrown by a handler propagates out of the property
            ' assignment, with the new value already stored.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Same contract pattern as clsGamedata, in the same XML namespace, with one integer time and
    ''' two jersey strings. The two classes share no code or state; each has its own ExtensionData
    ''' and PropertyChanged.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsGKchange", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice"),  _
     System.SerializableAttribute()>  _
    Public Class clsGKchange
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Separate extension store: unknown elements of a clsGKchange message are kept only here,
        ''' never mixed with those of a clsGamedata.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Unlike clsGamedata, whose game times are strings, this time is an Integer. A missing
        ''' element yields 0, which is indistinguishable from a real zero.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gametimeField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private jerseyNrAwayField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private jerseyNrHomeField As String
        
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
        ''' Ordinal ordering places gametime before jerseyNrAway and jerseyNrHome, which matches
        ''' declaration order, so the serialized element sequence follows the source.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gametime() As Integer
            Get
                Return Me.gametimeField
            End Get
            Set
                If (Me.gametimeField.Equals(value) <> true) Then
                    Me.gametimeField = value
                    Me.RaisePropertyChanged("gametime")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property jerseyNrAway() As String
            Get
                Return Me.jerseyNrAwayField
            End Get
            Set
                ' Jersey numbers are text, so "07" and "7" remain distinct values and leading
                ' zeros are kept. As with every string setter here, an equal string from a
                ' different instance still raises PropertyChanged.
                If (Object.ReferenceEquals(Me.jerseyNrAwayField, value) <> true) Then
                    Me.jerseyNrAwayField = value
                    Me.RaisePropertyChanged("jerseyNrAway")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property jerseyNrHome() As String
            Get
                Return Me.jerseyNrHomeField
            End Get
            Set
                If (Object.ReferenceEquals(Me.jerseyNrHomeField, value) <> true) Then
                    Me.jerseyNrHomeField = value
                    Me.RaisePropertyChanged("jerseyNrHome")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Each instance has its own event, so a subscriber to a clsGamedata hears nothing about
        ''' changes made here.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Mirrors clsGamedata's helper rather than sharing a base class. Names passed here must
        ''' match this class's own members: gametime, jerseyNrAway or jerseyNrHome.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
