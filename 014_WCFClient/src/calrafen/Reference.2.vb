' Declares four data contracts, clsGamedata, clsSignatureBlock, clsAction and clsGameOfficial,
' that a WCF client sends to and receives from the service. Each one is a flat set of values that
' only stores data and reports changes. Every public property except ExtensionData has a private
' backing field. Its setter compares the incoming value with the stored one and, only when they
' differ, stores it and calls RaisePropertyChanged, which fires PropertyChanged so bound views or
' listeners can refresh. The serializer reads and writes through the DataMember properties.
' ExtensionData keeps any incoming elements the class does not recognise, so they travel back
' unchanged. The classes share no state and need no particular call order.
Option Strict On
Option Explicit On

Imports System.Runtime.Serialization

Namespace calrafen
    
    ''' <summary>
    ''' The DataContract Name and Namespace set the wire identity of this type. Renaming the VB
    ''' class leaves messages unchanged, but changing either attribute argument stops it matching
    ''' the service's type. DebuggerStepThrough makes the debugger step over these accessors.
    ''' Serializable also lets field-based formatters, which ignore DataMember, handle the type.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice", Name:="clsGamedata"),  _
     System.SerializableAttribute()>  _
    Public Class clsGamedata
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds elements from an incoming message that match no DataMember of this class, so a
        ''' received-then-sent instance returns them instead of dropping them. NonSerialized keeps
        ''' field-based formatters from writing it; only the data contract path fills and reads it.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField on each backing field lets a field-based formatter read an older stream
        ''' that lacks the field, leaving the type default instead of failing. For an Integer that
        ''' default is 0, so a missing Attendance simply reads as 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AttendanceField As Integer
        
        ''' <summary>
        ''' Both playing-field dimensions are Double and stay 0.0 when absent. Nothing here checks
        ''' that either is positive or that the long side exceeds the short side.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PLAYFIELD_LONGSIDE_METERSField As Double
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PLAYFIELD_SHORTSIDE_METERSField As Double
        
        ''' <summary>
        ''' RealGameEnd and RealGameStart are plain text, unlike ScheduledGameStart, which is a
        ''' Date. This class never parses or validates them, so callers must interpret whatever
        ''' string arrives, including Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private RealGameEndField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private RealGameStartField As String
        
        ''' <summary>
        ''' A Date is a value type, so when unset or absent it holds Date.MinValue rather than
        ''' Nothing. A "no value" test has to compare against that minimum.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ScheduledGameStartField As Date
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private commentField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private createdByField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private currentGameTimeField As String
        
        ''' <summary>
        ''' Integer counters such as currentPeriod, gameEndPeriod, periodNum and overtimeNum carry
        ''' no range checks. Negative or out-of-order values are stored exactly as given.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private currentPeriodField As Integer
        
        ''' <summary>
        ''' Identifiers such as divisionID, gameid and venueID default to 0 when absent. The code
        ''' gives 0 no special meaning, so callers decide whether it marks a missing reference.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private divisionIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private eventNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gameEndPeriodField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gameidField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gamenameField As String
        
        ''' <summary>
        ''' A Boolean absent from the message stays False, so False here cannot be told apart from a
        ''' value that was never sent.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private hasGWSField As Boolean
        
        ''' <summary>
        ''' Lengths whose names end in Sec are plain Integers; any conversion is left to callers.
        ''' For example, TimeSpan.FromSeconds(1200) gives 20 minutes.
        ''' </summary>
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
        ''' Browsable(False) hides this property from property grids and designers, while the
        ''' serializer still reaches it through IExtensibleDataObject. The setter stores without
        ''' comparing or raising PropertyChanged, so replacing the extension data notifies no
        ''' listener.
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
        ''' A DataMember with no Name uses the property name, case-sensitively, as the element name.
        ''' With no Order, members are written in ordinal alphabetical order. Capitals sort before
        ''' lowercase, so Attendance, PLAYFIELD_LONGSIDE_METERS, PLAYFIELD_SHORTSIDE_METERS,
        ''' RealGameEnd, RealGameStart and ScheduledGameStart are written before comment.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Attendance() As Integer
            Get
                Return Me.AttendanceField
            End Get
            Set
                ' Integer.Equals compares values, so assigning 500 over a stored 500 neither
                ' stores nor notifies. Only a different number reaches the assignment and the
                ' event.
                If (Me.AttendanceField.Equals(value) <> true) Then
                    Me.AttendanceField = value
                    ' This string must match the property name exactly. If the property is renamed
                    ' and this string is not, listeners are told about a property that no longer
                    ' exists.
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
                ' Double.Equals treats NaN as equal to NaN, unlike the = operator, so assigning
                ' Double.NaN twice raises the event only once. It also treats 0.0 and -0.0 as
                ' equal, so writing -0.0 over 0.0 keeps 0.0 and raises nothing.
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
                ' Uses the same comparison rules as the long side. The two dimensions change
                ' independently, and each sends its own notification.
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
                ' Strings are compared by reference, not by content. Two distinct String instances
                ' with the same text count as different, so the field is replaced and
                ' PropertyChanged fires even though the text is unchanged. Nothing over Nothing
                ' raises nothing, while changing Nothing to an empty string does raise.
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
                ' Under the same reference test, a newly built string that matches the stored text
                ' still counts as a change and notifies listeners.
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
                ' DateTime.Equals compares ticks only and ignores Kind. A Utc value with the same
                ' ticks as a stored Local one is therefore treated as no change, and the stored
                ' Kind stays Local.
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
                ' Identical string literals in VB code share one interned instance. Setting
                ' comment to the same literal twice therefore raises PropertyChanged only the
                ' first time.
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
                ' Text fields such as createdBy have no length or content limit here; whatever the
                ' service or caller supplies is kept.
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
                ' currentGameTime is text rather than a number, so any arithmetic on it needs the
                ' caller to parse it first; this class never does.
                If (Object.ReferenceEquals(Me.currentGameTimeField, value) <> true) Then
                    Me.currentGameTimeField = value
                    Me.RaisePropertyChanged("currentGameTime")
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
                If (Me.gameEndPeriodField.Equals(value) <> true) Then
                    Me.gameEndPeriodField = value
                    Me.RaisePropertyChanged("gameEndPeriod")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gameid() As Integer
            Get
                Return Me.gameidField
            End Get
            Set
                ' Changing gameid here only notifies listeners. No other field in the instance is
                ' reset or reloaded to match the new value.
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
        Public Property hasGWS() As Boolean
            Get
                Return Me.hasGWSField
            End Get
            Set
                ' Boolean.Equals makes a True-over-True assignment a no-op; only an actual flip
                ' notifies.
                If (Me.hasGWSField.Equals(value) <> true) Then
                    Me.hasGWSField = value
                    Me.RaisePropertyChanged("hasGWS")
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
                ' Uses the same reference comparison as the other String setters: an equal but
                ' separate string instance still counts as a change.
                If (Object.ReferenceEquals(Me.venueNameOnGRField, value) <> true) Then
                    Me.venueNameOnGRField = value
                    Me.RaisePropertyChanged("venueNameOnGR")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' A subscribed handler stays reachable from this instance for as long as the instance
        ''' lives, unless the handler is removed.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' In VB, RaiseEvent does nothing when no handler is attached, so setters can call this
        ''' freely, including while a serializer fills a fresh instance. Handlers run synchronously
        ''' before the setter returns. An exception from a handler propagates out of the setter
        ''' after the field has already been updated. Protected access lets a derived class raise
        ''' notifications for other names.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Carries a data string alongside four signature strings. The class only stores them; it
    ''' neither computes nor checks any signature, so any relation between data and the signatures
    ''' is up to callers.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice", Name:="clsSignatureBlock"),  _
     System.SerializableAttribute()>  _
    Public Class clsSignatureBlock
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' All five members are String and default to Nothing when absent, so a caller must tell
        ''' Nothing apart from an empty string before using them.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private dataField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private signatureGoffAField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private signatureGoffBField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private signatureRef1Field As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private signatureRef2Field As String
        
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
        Public Property data() As String
            Get
                Return Me.dataField
            End Get
            Set
                ' The reference check costs the same however long data is, but assigning an equal
                ' copy of a large payload still counts as a change and notifies.
                If (Object.ReferenceEquals(Me.dataField, value) <> true) Then
                    Me.dataField = value
                    Me.RaisePropertyChanged("data")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The two Goff fields and the two Ref fields are independent; setting one never touches or
        ''' clears its partner.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property signatureGoffA() As String
            Get
                Return Me.signatureGoffAField
            End Get
            Set
                If (Object.ReferenceEquals(Me.signatureGoffAField, value) <> true) Then
                    Me.signatureGoffAField = value
                    Me.RaisePropertyChanged("signatureGoffA")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property signatureGoffB() As String
            Get
                Return Me.signatureGoffBField
            End Get
            Set
                If (Object.ReferenceEquals(Me.signatureGoffBField, value) <> true) Then
                    Me.signatureGoffBField = value
                    Me.RaisePropertyChanged("signatureGoffB")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property signatureRef1() As String
            Get
                Return Me.signatureRef1Field
            End Get
            Set
                If (Object.ReferenceEquals(Me.signatureRef1Field, value) <> true) Then
                    Me.signatureRef1Field = value
                    Me.RaisePropertyChanged("signatureRef1")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property signatureRef2() As String
            Get
                Return Me.signatureRef2Field
            End Get
            Set
                If (Object.ReferenceEquals(Me.signatureRef2Field, value) <> true) Then
                    Me.signatureRef2Field = value
                    Me.RaisePropertyChanged("signatureRef2")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Each of the four classes keeps its own copy of this event and helper rather than sharing
        ''' a base class. Any change to notification behaviour must be repeated in every class.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Holds one action with its type strings, a time value, a position, a player per side and
    ''' several flags. It repeats the playing-field dimensions from clsGamedata as its own fields,
    ''' so the two copies can differ and nothing here keeps them in step.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice", Name:="clsAction"),  _
     System.SerializableAttribute()>  _
    Public Class clsAction
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Zone and area values are bare Integers with no enumeration or range check. Any value is
        ''' accepted, including 0 when the member is absent.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GoalNetZoneAsForwardField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PLAYFIELD_LONGSIDE_METERSField As Double
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PLAYFIELD_SHORTSIDE_METERSField As Double
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private aPlayedLeftField As Boolean
        
        ''' <summary>
        ''' actiontype and displayedtype are separate strings; setting one does not update the
        ''' other.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private actiontypeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private displayedtypeField As String
        
        ''' <summary>
        ''' Integer.MaxValue is 2,147,483,647, so read as milliseconds this field spans at most
        ''' about 596 hours.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gametimeMSField As Integer
        
        ''' <summary>
        ''' goaldistance is a String rather than a number, so callers must parse it before comparing
        ''' or computing with it.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goaldistanceField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private hasVideoField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private idField As Integer
        
        ''' <summary>
        ''' Each side has its own Integer player slot. The class does not enforce that only one slot
        ''' is filled for an action, or that the filled one agrees with team.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private playeridAwayField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private playeridHomeField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private scoringAreaSeenFromGKField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private shottypeField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private subtypeField As Integer
        
        ''' <summary>
        ''' team is an unchecked Integer; the class attaches no meaning to any particular value.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private teamField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private withErrorField As Boolean
        
        ''' <summary>
        ''' xp and yp are Integers, so positions are whole units. Nothing relates them to the
        ''' playing-field dimensions, which are Double.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private xpField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ypField As Integer
        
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
        ''' Ordinal member ordering puts GoalNetZoneAsForward and both PLAYFIELD members first.
        ''' aPlayedLeft then comes before actiontype, because capital P sorts before lowercase c.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property GoalNetZoneAsForward() As Integer
            Get
                Return Me.GoalNetZoneAsForwardField
            End Get
            Set
                If (Me.GoalNetZoneAsForwardField.Equals(value) <> true) Then
                    Me.GoalNetZoneAsForwardField = value
                    Me.RaisePropertyChanged("GoalNetZoneAsForward")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PLAYFIELD_LONGSIDE_METERS() As Double
            Get
                Return Me.PLAYFIELD_LONGSIDE_METERSField
            End Get
            Set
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
        Public Property aPlayedLeft() As Boolean
            Get
                Return Me.aPlayedLeftField
            End Get
            Set
                If (Me.aPlayedLeftField.Equals(value) <> true) Then
                    Me.aPlayedLeftField = value
                    Me.RaisePropertyChanged("aPlayedLeft")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property actiontype() As String
            Get
                Return Me.actiontypeField
            End Get
            Set
                If (Object.ReferenceEquals(Me.actiontypeField, value) <> true) Then
                    Me.actiontypeField = value
                    Me.RaisePropertyChanged("actiontype")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property displayedtype() As String
            Get
                Return Me.displayedtypeField
            End Get
            Set
                If (Object.ReferenceEquals(Me.displayedtypeField, value) <> true) Then
                    Me.displayedtypeField = value
                    Me.RaisePropertyChanged("displayedtype")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gametimeMS() As Integer
            Get
                Return Me.gametimeMSField
            End Get
            Set
                If (Me.gametimeMSField.Equals(value) <> true) Then
                    Me.gametimeMSField = value
                    Me.RaisePropertyChanged("gametimeMS")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goaldistance() As String
            Get
                Return Me.goaldistanceField
            End Get
            Set
                If (Object.ReferenceEquals(Me.goaldistanceField, value) <> true) Then
                    Me.goaldistanceField = value
                    Me.RaisePropertyChanged("goaldistance")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property hasVideo() As Boolean
            Get
                Return Me.hasVideoField
            End Get
            Set
                If (Me.hasVideoField.Equals(value) <> true) Then
                    Me.hasVideoField = value
                    Me.RaisePropertyChanged("hasVideo")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' This id is separate from gameid in clsGamedata; nothing in this class links an action to
        ''' a game.
        ''' </summary>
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
        Public Property playeridAway() As Integer
            Get
                Return Me.playeridAwayField
            End Get
            Set
                If (Me.playeridAwayField.Equals(value) <> true) Then
                    Me.playeridAwayField = value
                    Me.RaisePropertyChanged("playeridAway")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property playeridHome() As Integer
            Get
                Return Me.playeridHomeField
            End Get
            Set
                If (Me.playeridHomeField.Equals(value) <> true) Then
                    Me.playeridHomeField = value
                    Me.RaisePropertyChanged("playeridHome")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property scoringAreaSeenFromGK() As Integer
            Get
                Return Me.scoringAreaSeenFromGKField
            End Get
            Set
                If (Me.scoringAreaSeenFromGKField.Equals(value) <> true) Then
                    Me.scoringAreaSeenFromGKField = value
                    Me.RaisePropertyChanged("scoringAreaSeenFromGK")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property shottype() As Integer
            Get
                Return Me.shottypeField
            End Get
            Set
                If (Me.shottypeField.Equals(value) <> true) Then
                    Me.shottypeField = value
                    Me.RaisePropertyChanged("shottype")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property subtype() As Integer
            Get
                Return Me.subtypeField
            End Get
            Set
                If (Me.subtypeField.Equals(value) <> true) Then
                    Me.subtypeField = value
                    Me.RaisePropertyChanged("subtype")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property team() As Integer
            Get
                Return Me.teamField
            End Get
            Set
                If (Me.teamField.Equals(value) <> true) Then
                    Me.teamField = value
                    Me.RaisePropertyChanged("team")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property withError() As Boolean
            Get
                Return Me.withErrorField
            End Get
            Set
                ' Boolean.Equals means withError notifies only when it actually flips.
                If (Me.withErrorField.Equals(value) <> true) Then
                    Me.withErrorField = value
                    Me.RaisePropertyChanged("withError")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property xp() As Integer
            Get
                Return Me.xpField
            End Get
            Set
                If (Me.xpField.Equals(value) <> true) Then
                    Me.xpField = value
                    Me.RaisePropertyChanged("xp")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property yp() As Integer
            Get
                Return Me.ypField
            End Get
            Set
                If (Me.ypField.Equals(value) <> true) Then
                    Me.ypField = value
                    Me.RaisePropertyChanged("yp")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Stores four strings for one official, each defaulting to Nothing when absent, with the same
    ''' compare-then-notify setters as the other classes.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice", Name:="clsGameOfficial"),  _
     System.SerializableAttribute()>  _
    Public Class clsGameOfficial
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private functionNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goffNrField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goffPwdField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private personNameField As String
        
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
        ''' These element names start with a lowercase letter. Since the DataMember name follows the
        ''' property name, changing the case during a rename changes the contract.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property functionName() As String
            Get
                Return Me.functionNameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.functionNameField, value) <> true) Then
                    Me.functionNameField = value
                    Me.RaisePropertyChanged("functionName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goffNr() As String
            Get
                Return Me.goffNrField
            End Get
            Set
                If (Object.ReferenceEquals(Me.goffNrField, value) <> true) Then
                    Me.goffNrField = value
                    Me.RaisePropertyChanged("goffNr")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goffPwd() As String
            Get
                Return Me.goffPwdField
            End Get
            Set
                If (Object.ReferenceEquals(Me.goffPwdField, value) <> true) Then
                    Me.goffPwdField = value
                    Me.RaisePropertyChanged("goffPwd")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property personName() As String
            Get
                Return Me.personNameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.personNameField, value) <> true) Then
                    Me.personNameField = value
                    Me.RaisePropertyChanged("personName")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
