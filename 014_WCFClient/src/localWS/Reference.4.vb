' Defines two data contracts for a game web service: clsGamedata carries one game's schedule,
' clock, period, venue and scorer fields, and clsGKchange carries a game time with a home and an
' away jersey number. The service's serializer fills each object by calling the property setters,
' and reads it back through the getters. Every setter compares the incoming value with its backing
' field and raises PropertyChanged only when they differ, so bound views refresh only on real
' changes. Members the contract does not declare are held in ExtensionData, so they are not lost
' when an instance is read and written back.
Option Strict On
Option Explicit On


Namespace localWS
    
    ''' <summary>
    ''' The explicit contract Name and namespace are what the serializer matches on the wire, so
    ''' renaming the VB class leaves messages compatible, while changing either attribute value
    ''' breaks exchange with the service. SerializableAttribute also lets formatter-based
    ''' serializers handle the type, and DebuggerStepThrough makes the debugger step over these
    ''' members.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsGamedata", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice"),  _
     System.SerializableAttribute()>  _
    Public Class clsGamedata
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' NonSerialized keeps unknown-member data out of formatter-based serialization; only the
        ''' data contract serializer fills and writes this field through ExtensionData.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets formatter-based deserialization accept streams that lack this field,
        ''' leaving it at its default instead of failing; the same applies to every backing field
        ''' below.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AttendanceField As Integer
        
        ''' <summary>
        ''' Both playfield sizes are Doubles stored exactly as received; nothing here converts units
        ''' or checks that the long side exceeds the short side.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PLAYFIELD_LONGSIDE_METERSField As Double
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PLAYFIELD_SHORTSIDE_METERSField As Double
        
        ''' <summary>
        ''' The real start and end times are plain strings, unlike ScheduledGameStart, so no date
        ''' parsing happens here and any text, empty or Nothing, is accepted.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private RealGameEndField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private RealGameStartField As String
        
        ''' <summary>
        ''' When the message omits this member the field stays at Date.MinValue, because the data
        ''' member is not marked required.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ScheduledGameStartField As Date
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private commentField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private createdByField As String
        
        ''' <summary>
        ''' currentGameTime and currentGameTimeAsText are separate strings; setting one never
        ''' updates the other, so a caller that changes the clock must set both.
        ''' </summary>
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
        ''' Held as a 64-bit Long, so timestamp values beyond the Integer range are kept without
        ''' truncation.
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
        
        '''<summary>
        '''Gets or sets the extension data for this instance.
        '''</summary>
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                ' Unlike the contract properties, this setter stores unconditionally and raises no
                ' PropertyChanged. The serializer fills it with unknown members while reading and
                ' writes them back while writing, so they survive only if the same instance is
                ' sent back.
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' DataMember has no Name here, so the wire name is the property name and renaming the
        ''' property changes the contract. Without an Order, members are written in ordinal name
        ''' order, uppercase names first. IsRequired defaults to False, so an absent element leaves
        ''' 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Attendance() As Integer
            Get
                Return Me.AttendanceField
            End Get
            Set
                ' Integer.Equals compares values: with Attendance at 500, setting 500 returns
                ' silently, while setting 501 stores it and raises one event. No range check is
                ' made, so negative counts are accepted.
                If (Me.AttendanceField.Equals(value) <> true) Then
                    Me.AttendanceField = value
                    ' The event fires after the field is assigned, so handlers reading Attendance
                    ' see the new value; the string must match the property name exactly for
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
                ' Double.Equals treats NaN as equal to NaN and 0.0 as equal to -0.0, so a repeated
                ' NaN raises no event, and -0.0 is not stored when the field already holds 0.0.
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
                ' Checked independently of the long side; setting one dimension never raises a
                ' change for the other.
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
                ' Strings are compared by reference, not by content. If the field holds "20:00"
                ' and a different string instance with the same text is assigned, that instance is
                ' stored and an event is raised.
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
                ' Assigning Nothing when the field is already Nothing raises nothing, but
                ' assigning an empty string to a Nothing field counts as a change and raises the
                ' event.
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
                ' DateTime.Equals compares ticks only and ignores Kind, so assigning the same
                ' moment with a different Kind raises no event and the old Kind is kept.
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
                ' Because the guard returns early when the same instance is assigned again, a
                ' handler that writes the current value back into comment does not re-raise the
                ' event and cannot recurse.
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
                ' Only this property is notified; bindings on currentGameTimeAsText see no change
                ' until that property is set too.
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
                ' No range check is applied, so zero, negative or out-of-schedule period numbers
                ' are stored and announced like any other value.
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
                ' gameEndPeriod is not checked against periodNum or overtimeNum; the class keeps
                ' no relation between them.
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
                ' An end time in seconds is stored as given; nothing here checks it against
                ' periodLengthSec or converts it to minutes and seconds.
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
                ' The away and home scorer IDs are independent Integers that default to 0 when
                ' absent; the class attaches no meaning to 0.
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
                ' Setting the away winning-goal ID never touches the home one, so both sides need
                ' separate assignments.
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
                ' The ID is stored without validation; 0 is both the default and an accepted
                ' value, so an absent gameid cannot be told apart from an explicit 0.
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
                ' Long.Equals compares the full 64-bit value, so even a change of 1 raises the
                ' event.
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
                ' Defaults to False when the member is missing, which cannot be told apart from an
                ' explicit False on the wire.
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
                ' Despite the name, no mm:ss format is enforced; any string, including Nothing, is
                ' stored under the reference-equality rule.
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
                ' Overtime length and count are kept separately, and nothing combines them here;
                ' for example, 2 overtimes of 300 seconds giving 600 seconds is not computed by
                ' this class.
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
                ' Period length is independent of periodNum; a total such as 3 periods of 1200
                ' seconds giving 3600 seconds is left to callers.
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
                ' venueID and venueNameOnGR are not kept consistent with each other; changing one
                ' leaves the other as it was.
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
        ''' In VB, RaiseEvent does nothing when no handler is attached, so the setters need no null
        ''' check; handlers run synchronously on the thread that calls the setter.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so a derived class can announce changes to its own properties through the
        ''' same event; a new argument object is created for each call.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Uses the same contract namespace as clsGamedata, so both types must stay aligned with the
    ''' service's contracts; the explicit Name keeps the wire name fixed if the class is renamed.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsGKchange", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice"),  _
     System.SerializableAttribute()>  _
    Public Class clsGKchange
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Game time here is an Integer, unlike the string clock fields of clsGamedata; no
        ''' conversion between the two forms happens in these classes.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gametimeField As Integer
        
        ''' <summary>
        ''' Jersey numbers are strings, so the text is kept as sent; "07" and "7" stay distinct and
        ''' count as different values.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private jerseyNrAwayField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private jerseyNrHomeField As String
        
        '''<summary>
        '''Gets or sets the extension data for this instance.
        '''</summary>
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                ' As in clsGamedata, this is filled during deserialization with members this
                ' contract does not declare, and it raises no change event.
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gametime() As Integer
            Get
                Return Me.gametimeField
            End Get
            Set
                ' Integer comparison: with gametime at 120, setting 120 does nothing, while
                ' setting 121 stores it and notifies.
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
                ' Compared by reference, so an equal-text string from another source still raises
                ' an event; assigning Nothing over Nothing does not.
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
                ' The home number changes independently of the away number; a substitution on both
                ' sides needs two assignments and raises two events.
                If (Object.ReferenceEquals(Me.jerseyNrHomeField, value) <> true) Then
                    Me.jerseyNrHomeField = value
                    Me.RaisePropertyChanged("jerseyNrHome")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' This event is separate from the one in clsGamedata; a subscriber to one object is not
        ''' notified of changes to the other.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The sender is this instance, so a handler shared across several objects can tell
            ' which one changed.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
