' Holds two data-contract classes, one for a game record and one for a game-time and jersey-number
' change, that DataContractSerializer reads and writes under the contract names and namespace set
' in their attributes. Each class keeps its state in private backing fields and exposes it through
' public properties. The setters store a new value only when it differs from the current one, then
' raise PropertyChanged so bound views or listeners can refresh. Elements a message carries that
' are not declared here are kept in ExtensionData and written back out on the next serialization,
' so a round trip does not drop them. The two classes share no state and need no particular order
' of calls.
Namespace zennevik2SYTAVIO
    
    ''' <summary>
    ''' Wire shape of one game record. The DataContract name and namespace must match the sender's
    ''' contract exactly, or DataContractSerializer will not map incoming XML onto this type. No
    ''' DataMember here sets Order, so the serializer writes members in ordinal name order. That
    ''' puts upper-case names such as Attendance and ScheduledGameStart ahead of lower-case ones
    ''' such as comment. The Serializable mark also lets field-based formatters handle the type;
    ''' they read the private fields directly instead of the properties.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsGamedata", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice"),  _
     System.SerializableAttribute()>  _
    Public Class clsGamedata
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Receives elements the serializer found but could not map to a declared member.
        ''' NonSerialized keeps it out of field-based formatters, so its content travels only
        ''' through data-contract serialization.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets field-based formatters accept a stream that lacks this field and
        ''' leave it at its default. Every backing field in this class carries the same mark.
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
        
        ''' <summary>
        ''' DataMember's IsRequired defaults to False, so an omitted element leaves its field at the
        ''' type default. That is 0 for Integer members such as this one, False for hasGWS and
        ''' Nothing for the Strings.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gameidField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gamenameField As String
        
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
        ''' Unlike the data properties, this setter stores without comparing and raises no
        ''' notification; Browsable(false) hides the property from property grids.
        ''' DataContractSerializer fills it on read and writes its content back on write. Replacing
        ''' or clearing it therefore loses any unrecognized elements from the last message.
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
        ''' A DataMember without a Name uses the property name, case-sensitive, as the element name.
        ''' Renaming this property, or any below, changes the wire contract, and incoming values
        ''' would no longer reach it.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Attendance() As Integer
            Get
                Return Me.AttendanceField
            End Get
            Set
                ' Value-type setters compare with Equals and skip both the assignment and the
                ' notification when nothing changed. For example, from the default 0, setting
                ' Attendance to 500 raises PropertyChanged; setting 500 again does nothing.
                If (Me.AttendanceField.Equals(value) <> true) Then
                    Me.AttendanceField = value
                    ' The event fires after the field is assigned, so a handler that reads
                    ' Attendance sees the new value. The literal must match the property name for
                    ' bindings to react.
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
                ' Double.Equals treats NaN as equal to NaN and 0.0 as equal to -0.0. Assigning NaN
                ' over NaN, or -0.0 over 0.0, therefore raises nothing, and in the zero case the
                ' stored sign stays as it was.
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
                ' Strings are compared by reference, not content. Assigning a different String
                ' instance with the same text counts as a change and raises PropertyChanged.
                ' Reassigning the same instance, or Nothing over Nothing, raises nothing.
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
                ' Date.Equals compares ticks only. Assigning a value that differs from the stored
                ' one just in Kind (Local, Utc or Unspecified) keeps the old value, including its
                ' old Kind, and raises no event.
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
                ' currentGameTime and currentGameTimeAsText are separate Strings with nothing
                ' keeping them in agreement. Setting one neither updates nor notifies the other.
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
                ' Integer setters accept any value, including zero and negatives. No range check
                ' or cross-field rule ties gameEndPeriod to periodNum or overtimeNum.
                If (Me.gameEndPeriodField.Equals(value) <> true) Then
                    Me.gameEndPeriodField = value
                    Me.RaisePropertyChanged("gameEndPeriod")
                End If
            End Set
        End Property
        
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
                ' The home and away player IDs are independent properties, each raising its own
                ' notification. A handler filtering on one name does not see changes to its
                ' partner.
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
                ' gameid gets no special handling: it is compared and notified like any other
                ' Integer and can be changed on an existing instance.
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
                ' Long.Equals compares the full 64-bit value, so timestamps that differ only above
                ' the 32-bit range still count as a change.
                If (Me.getTimestampField.Equals(value) <> true) Then
                    Me.getTimestampField = value
                    Me.RaisePropertyChanged("getTimestamp")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property hasGWS() As Boolean
            Get
                Return Me.hasGWSField
            End Get
            Set
                ' Boolean comparison, so only a flip between True and False raises the event.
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
                ' Stored as received, with no format check on the text.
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
                ' Stored independently of periodNum and overtimeNum. Changing one never recomputes
                ' or notifies the others, so a listener needing a combined length must watch each
                ' name.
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
                ' venueID and venueNameOnGR are set separately, and nothing here checks that the
                ' name belongs to the ID.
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
        ''' RaiseEvent does nothing when no handler is attached, so setters on instances no one
        ''' observes cost only the comparison and the allocation of the event arguments.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Every setter in this class notifies through this method. It is Protected, so a derived
        ''' class can raise notifications for its own members. The name is passed through unchanged,
        ''' with no check that it names a real property.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Record of a game time and two jersey numbers under its own contract name, in the same
    ''' namespace as clsGamedata. It follows the same field, notification, ordering and
    ''' extension-data rules, with its own ExtensionData store.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsGKchange", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice"),  _
     System.SerializableAttribute()>  _
    Public Class clsGKchange
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Separate from clsGamedata's store, so unknown elements of a clsGKchange message stay
        ''' with the clsGKchange instance they arrived in.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' gametime is an Integer, while clsGamedata keeps its current game time as String, so a
        ''' value moving between the two classes needs conversion.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gametimeField As Integer
        
        ''' <summary>
        ''' Jersey numbers are Strings, so leading zeros or non-numeric text pass through unchanged,
        ''' with no numeric check.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private jerseyNrAwayField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private jerseyNrHomeField As String
        
        ''' <summary>
        ''' The setter neither compares nor notifies. Clearing it drops unrecognized elements before
        ''' this record is sent again.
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
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gametime() As Integer
            Get
                Return Me.gametimeField
            End Get
            Set
                ' Same Equals test as clsGamedata's Integer setters: setting the current value
                ' again raises nothing.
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
                ' Reference comparison, as in clsGamedata: equal text held in a new String
                ' instance still raises PropertyChanged.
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
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' This class's own notification path. Handlers attached to a clsGamedata instance receive
        ''' nothing from it, so each object needs its own subscription.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
