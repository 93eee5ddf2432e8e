Namespace zennevik2EBELtest
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsGamedata", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice"),  _
     System.SerializableAttribute()>  _
    Partial Public Class clsGamedata
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' DataContract Name and Namespace must match the service's contract exactly, or the
        ''' serializer will not map incoming elements onto this class. This field is excluded from
        ''' [Serializable] formatter output. Under DataContractSerializer, ExtensionData keeps
        ''' members the service sends that this contract does not declare, so they are written back
        ''' on the next send.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets a binary-formatted stream that lacks this field still deserialize.
        ''' The field then keeps its default value.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AttendanceField As Integer
        
        ''' <summary>
        ''' Backing store for PLAYFIELD_LONGSIDE_METERS. DataContractSerializer fills it through the
        ''' property setter, which runs the equality check but finds no handler on a fresh instance.
        ''' A [Serializable] formatter writes the field directly and never calls the setter. An
        ''' absent element leaves 0.0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PLAYFIELD_LONGSIDE_METERSField As Double
        
        ''' <summary>
        ''' Stored independently of the long side. The setters accept any Double, including
        ''' negatives, zero and NaN, and nothing in the class checks this value against
        ''' PLAYFIELD_LONGSIDE_METERSField.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PLAYFIELD_SHORTSIDE_METERSField As Double
        
        ''' <summary>
        ''' Held as String, not Date, so the class never parses it. Whatever text the service sends
        ''' is kept as is, and an absent element leaves Nothing rather than an empty string.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private RealGameEndField As String
        
        ''' <summary>
        ''' Nothing in the class converts between these string fields and ScheduledGameStartField.
        ''' Comparing RealGameStart with ScheduledGameStart therefore needs the caller to parse the
        ''' text first.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private RealGameStartField As String
        
        ''' <summary>
        ''' The only Date member of clsGamedata. Before any value is assigned it holds Date.MinValue
        ''' with Kind Unspecified.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ScheduledGameStartField As Date
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private commentField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private createdByField As String
        
        ''' <summary>
        ''' Held as String, so the class neither parses nor validates game-clock text. The separate
        ''' currentGameTimeAsTextField is not derived from it, and the two can hold unrelated
        ''' values.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private currentGameTimeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private currentGameTimeAsTextField As String
        
        ''' <summary>
        ''' currentPeriodField, periodNumField, overtimeNumField and gameEndPeriodField are plain
        ''' Integers with no shared rule. The class does not keep currentPeriod within periodNum
        ''' plus overtimeNum, and 0 may mean either a sent 0 or an absent element.
        ''' </summary>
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
        
        ''' <summary>
        ''' The four goal player ID fields default to 0 when their element is absent. There is no
        ''' separate flag, so a caller cannot tell a missing ID from an ID of 0.
        ''' </summary>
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
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private getTimestampField As Long
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private hasGWSField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lastActionGameTimeAsMMSSField As String
        
        ''' <summary>
        ''' No member derives a total length from the length and count fields. A caller combining
        ''' them, for example periodNum 3 times periodLengthSec 1200 plus overtimeNum 1 times
        ''' overtimeLengthSec 300, gets 3900. With VB's default checked arithmetic, a product above
        ''' Integer.MaxValue throws OverflowException.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private overtimeLengthSecField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private overtimeNumField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private periodLengthSecField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private periodNumField As Integer
        
        ''' <summary>
        ''' venueIDField and venueNameOnGRField are set separately. Changing one neither clears nor
        ''' updates the other, so they can disagree.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private venueIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private venueNameOnGRField As String
        
        ''' <summary>
        ''' Hidden from designers and property grids. Unlike the data properties, setting it raises
        ''' no PropertyChanged.
        ''' </summary>
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                ' The field is Nothing on a newly constructed instance, because nothing in the
                ' class initializes it.
                Return Me.extensionDataField
            End Get
            Set
                ' The setter stores the reference as given. Assigning Nothing drops any unknown
                ' members held, so they are not written back on the next serialization. Assigning
                ' another instance's ExtensionData makes both objects share one
                ' ExtensionDataObject.
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' DataMember sets no Name and no IsRequired. The wire element therefore carries the
        ''' property name, case-sensitive, and may be missing. A missing element leaves 0, which
        ''' cannot be told apart from a sent 0. Renaming the property changes the element name the
        ''' service must send.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Attendance() As Integer
            Get
                ' Every getter in both classes returns its backing field directly, with no
                ' computation or event, so reading never changes state.
                Return Me.AttendanceField
            End Get
            Set
                ' Integer.Equals compares values. With Attendance at 250, assigning 250 stores
                ' nothing and raises nothing. Assigning 251 stores 251 and raises exactly one
                ' PropertyChanged for "Attendance".
                If (Me.AttendanceField.Equals(value) <> true) Then
                    Me.AttendanceField = value
                    ' The event is raised only after the field is assigned, so a handler reading
                    ' Attendance sees the new value. Handlers run synchronously on the thread that
                    ' calls the setter. A handler that updates Windows Forms controls must be on
                    ' the UI thread.
                    Me.RaisePropertyChanged("Attendance")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The wire element name is the literal property name, uppercase letters and underscores
        ''' included, because DataMember sets no Name. The service must send exactly
        ''' PLAYFIELD_LONGSIDE_METERS for the value to land here.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PLAYFIELD_LONGSIDE_METERS() As Double
            Get
                Return Me.PLAYFIELD_LONGSIDE_METERSField
            End Get
            Set
                ' Double.Equals treats NaN as equal to NaN and 0.0 as equal to -0.0. Assigning NaN
                ' over NaN, or -0.0 over 0.0, therefore stores nothing and raises no event.
                If (Me.PLAYFIELD_LONGSIDE_METERSField.Equals(value) <> true) Then
                    Me.PLAYFIELD_LONGSIDE_METERSField = value
                    Me.RaisePropertyChanged("PLAYFIELD_LONGSIDE_METERS")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Uses the same Double.Equals check as PLAYFIELD_LONGSIDE_METERS, so the NaN and
        ''' signed-zero cases apply here too.
        ''' </summary>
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
        
        ''' <summary>
        ''' An absent element leaves Nothing. The setter accepts Nothing, and assigning Nothing over
        ''' existing text counts as a reference change, so it clears the field and raises
        ''' PropertyChanged.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property RealGameEnd() As String
            Get
                Return Me.RealGameEndField
            End Get
            Set
                ' String setters compare references, not contents. Assigning an equal string held
                ' in a different instance still stores it and raises PropertyChanged, while
                ' Nothing over Nothing raises nothing. Listeners may therefore get a change event
                ' whose value reads the same as before.
                If (Object.ReferenceEquals(Me.RealGameEndField, value) <> true) Then
                    Me.RealGameEndField = value
                    Me.RaisePropertyChanged("RealGameEnd")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Uses the same reference comparison as RealGameEnd. Copying the same text from separate
        ''' String instances into one object raises an event on every copy, even though the value
        ''' reads the same.
        ''' </summary>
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
        
        ''' <summary>
        ''' If the element is absent on receipt, this stays Date.MinValue rather than Nothing, so
        ''' "no scheduled start" must be checked against MinValue.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ScheduledGameStart() As Date
            Get
                Return Me.ScheduledGameStartField
            End Get
            Set
                ' Date.Equals compares ticks only and ignores Kind. A value with the same ticks
                ' but a different Kind, local versus UTC, is not stored, and the old Kind stays.
                If (Me.ScheduledGameStartField.Equals(value) <> true) Then
                    ' When the ticks differ, the whole value replaces the old one, its Kind
                    ' included.
                    Me.ScheduledGameStartField = value
                    Me.RaisePropertyChanged("ScheduledGameStart")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Free text kept as sent. An absent element leaves Nothing, so callers that concatenate or
        ''' measure it must handle Nothing as well as an empty string.
        ''' </summary>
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
        
        ''' <summary>
        ''' A String on the wire, not a number or TimeSpan. A value such as "12:34" is stored as
        ''' typed, and no conversion to seconds happens here.
        ''' </summary>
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
        
        ''' <summary>
        ''' Setting currentGameTimeAsText never touches currentGameTime. A caller updating both
        ''' makes two setter calls, and listeners get two separate events in call order.
        ''' </summary>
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
                ' A new instance starts at 0, so assigning 0 raises nothing. A listener attached
                ' before the first update sees no event until a non-zero value arrives.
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
        
        ''' <summary>
        ''' Stored as sent. The class does not compute gameEndPeriod or gameEndTimeSeconds from
        ''' currentPeriod or currentGameTime when a game finishes.
        ''' </summary>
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
        
        ''' <summary>
        ''' Home and away IDs are separate properties. Setting both raises two events, and nothing
        ''' requires at most one of them to be non-zero.
        ''' </summary>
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
        
        ''' <summary>
        ''' Same shape as the tying goal pair: each side's ID is stored and notified on its own,
        ''' with 0 doubling as the absent value.
        ''' </summary>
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
        
        ''' <summary>
        ''' An absent element leaves 0, so a record with gameid 0 may just mean the service did not
        ''' send one.
        ''' </summary>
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
        
        ''' <summary>
        ''' An absent element leaves Nothing. Like every String setter here, the change test is by
        ''' reference, not by text.
        ''' </summary>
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
        
        ''' <summary>
        ''' Kept as Long, so the value is not narrowed to Integer. An absent element leaves 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property getTimestamp() As Long
            Get
                Return Me.getTimestampField
            End Get
            Set
                ' Long.Equals compares all 64 bits. A value of 4294967296 differs from 0 even
                ' though its low 32 bits are 0, so it is stored and raises PropertyChanged, which
                ' a narrowing to Integer would lose.
                If (Me.getTimestampField.Equals(value) <> true) Then
                    Me.getTimestampField = value
                    Me.RaisePropertyChanged("getTimestamp")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' An absent element leaves False, the same as a sent False.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property hasGWS() As Boolean
            Get
                Return Me.hasGWSField
            End Get
            Set
                ' Only a real flip raises an event. True over True, or False over the default
                ' False, stores nothing.
                If (Me.hasGWSField.Equals(value) <> true) Then
                    Me.hasGWSField = value
                    Me.RaisePropertyChanged("hasGWS")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Kept as text, and the class does not check its format. An absent element leaves Nothing.
        ''' </summary>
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
        
        ''' <summary>
        ''' Like periodLengthSec, the value is stored as sent. Nothing stops it being 0 or negative.
        ''' </summary>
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
        
        ''' <summary>
        ''' An absent element leaves 0. The setter does not look up or refresh venueNameOnGR.
        ''' </summary>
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
        ''' Handlers run in subscription order on the thread that calls the setter. If one throws,
        ''' the exception leaves the setter after the field has already changed, and later handlers
        ''' do not run. The event holds references to its handlers' targets for as long as this
        ''' instance lives.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so a derived class can raise notifications for its own properties. The name
        ''' is passed through unchecked, so a misspelt literal raises an event that no binding
        ''' matches.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when no handler is attached, so setters can be called before
            ' any binding exists. Each setter passes its property name as a literal string.
            ' Binding listeners match on that string, so renaming a property means changing the
            ' literal too.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsGKchange", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice"),  _
     System.SerializableAttribute()>  _
    Partial Public Class clsGKchange
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Goalkeeper change record. The same rules as clsGamedata apply: Name and Namespace must
        ''' match the service, and this field only carries unknown members for
        ''' DataContractSerializer round-trips.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' An Integer, while clsGamedata keeps currentGameTime as String. Relating a goalkeeper
        ''' change to the game clock needs a conversion done by the caller.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gametimeField As Integer
        
        ''' <summary>
        ''' Jersey numbers are text, so leading zeros and non-digit characters are kept. "7" and
        ''' "07" are different values, and no numeric ordering applies.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private jerseyNrAwayField As String
        
        ''' <summary>
        ''' Home and away jerseys are independent. A record may carry one, both or neither, and each
        ''' absent one stays Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private jerseyNrHomeField As String
        
        ''' <summary>
        ''' Behaves like clsGamedata.ExtensionData: Nothing on a new instance, no PropertyChanged
        ''' when set, and hidden from property grids.
        ''' </summary>
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                ' Replacing or clearing it discards the unknown members captured on receipt, so
                ' they are not sent back.
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' An absent element leaves 0, the same as a change at game time 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gametime() As Integer
            Get
                Return Me.gametimeField
            End Get
            Set
                ' A new instance starts at 0, so a first assignment of 0 raises nothing. Assigning
                ' 90 over 0 stores it and raises one event for "gametime".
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
                ' Reference comparison, as in clsGamedata: an equal jersey string held in a new
                ' instance still raises PropertyChanged.
                If (Object.ReferenceEquals(Me.jerseyNrAwayField, value) <> true) Then
                    Me.jerseyNrAwayField = value
                    Me.RaisePropertyChanged("jerseyNrAway")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' An absent element leaves Nothing. Set independently of jerseyNrAway, with its own event.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property jerseyNrHome() As String
            Get
                Return Me.jerseyNrHomeField
            End Get
            Set
                ' Nothing over Nothing is the same reference, so it raises nothing. "12" over
                ' Nothing, or Nothing over "12", raises one event.
                If (Object.ReferenceEquals(Me.jerseyNrHomeField, value) <> true) Then
                    Me.jerseyNrHomeField = value
                    Me.RaisePropertyChanged("jerseyNrHome")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Each instance keeps its own handler list. Subscribing to one clsGKchange does not
        ''' observe any other instance or any clsGamedata.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Both classes inherit only Object, so each carries its own copy of this method rather
        ''' than sharing a base implementation.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Same contract as clsGamedata.RaisePropertyChanged: no-op without handlers, and the
            ' name string must match the property name.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
