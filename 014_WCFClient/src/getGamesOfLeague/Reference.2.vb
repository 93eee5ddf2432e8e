' Defines four serializable record types (game data, a signature block, a single game action and a
' game official) that the WCF DataContractSerializer reads from and writes to XML in the
' LOSwebservice contract namespace. Each type keeps one private backing field per member and
' exposes it through a property whose DataMember attribute makes the property name the element
' name on the wire. Every data-member setter compares the incoming value with the stored one. Only
' when they differ does it store the value and call that class's RaisePropertyChanged, so a bound
' view gets one notification per real change. Elements received that match no member are parked in
' ExtensionData, so they survive a read, modify and send-back cycle.
Option Strict On
Option Explicit On

Imports System
Imports System.Runtime.Serialization

Namespace getGamesOfLeague
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsGamedata", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice"),  _
     System.SerializableAttribute()>  _
    Partial Public Class clsGamedata
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds the elements the serializer met in incoming XML that match no member of
        ''' clsGamedata. Sending the same instance back lets the serializer write them out again.
        ''' NonSerialized removes it only from binary serialization under the Serializable
        ''' attribute, not from the data contract path.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets binary deserialization accept a stream that lacks this field, leaving
        ''' it at 0. Because DataMember sets no IsRequired, XML behaves the same way: an absent
        ''' element leaves Integer members at 0, Boolean at False, String at Nothing and Date at its
        ''' minimum value.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AttendanceField As Integer
        
        ''' <summary>
        ''' Double default is 0.0, both when the object is newly constructed and when the element is
        ''' absent from incoming XML.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PLAYFIELD_LONGSIDE_METERSField As Double
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PLAYFIELD_SHORTSIDE_METERSField As Double
        
        ''' <summary>
        ''' Held as String, unlike ScheduledGameStart, so the serializer does no date parsing here.
        ''' Whatever text arrives, including an empty string, passes through unchanged.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private RealGameEndField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private RealGameStartField As String
        
        ''' <summary>
        ''' The only Date member in the file. The serializer must parse it from the XML, so a badly
        ''' formed value fails deserialization of the whole object rather than just this member.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ScheduledGameStartField As Date
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private commentField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private createdByField As String
        
        ''' <summary>
        ''' Free text, with no link to currentPeriod or periodLengthSec enforced anywhere in this
        ''' class.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private currentGameTimeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private currentPeriodField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private divisionIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private eventNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gameEndPeriodField As Integer
        
        ''' <summary>
        ''' The only game identifier on this type. An absent element and a real 0 both end up as 0
        ''' and cannot be told apart afterwards.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gameidField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gamenameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private hasGWSField As Boolean
        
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
        ''' Unlike the data members, this setter stores without comparing and raises no
        ''' PropertyChanged, because the serializer itself assigns it while reading.
        ''' Browsable(False) hides it from property grids and designers.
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
        ''' DataMember without a Name uses the property name, so renaming Attendance or changing its
        ''' case stops it matching the service's element. With no Order given,
        ''' DataContractSerializer writes members in ordinal alphabetical order, which puts the
        ''' uppercase-initial names such as Attendance and PLAYFIELD_* before the lowercase ones.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Attendance() As Integer
            Get
                Return Me.AttendanceField
            End Get
            Set
                ' Integer.Equals compares values, so assigning 5 over 5 skips both the store and
                ' the event, while 5 to 6 does both.
                If (Me.AttendanceField.Equals(value) <> true) Then
                    ' The field is updated before the event is raised, so a handler that reads the
                    ' property already sees the new value.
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
                ' Double.Equals counts NaN as equal to NaN, so assigning NaN over NaN raises
                ' nothing, although a plain = comparison would call them unequal. 0.0 and -0.0 are
                ' also equal here, so flipping the sign of zero stores nothing.
                If (Me.PLAYFIELD_LONGSIDE_METERSField.Equals(value) <> true) Then
                    Me.PLAYFIELD_LONGSIDE_METERSField = value
                    ' The literal must spell the property name exactly. A binding listening for
                    ' "PLAYFIELD_LONGSIDE_METERS" would not refresh on any other text.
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
                ' Same Double rule as the long side. The two dimensions are independent, so
                ' setting both raises two events in the order they are assigned.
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
                ' Strings are compared by reference, not by content. Assigning a different String
                ' instance with the same text, such as one built at run time, counts as a change
                ' and raises the event. Assigning Nothing over Nothing does not.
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
                ' Nothing and an empty string are different references, so switching between them
                ' stores the new value and notifies.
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
                ' Date.Equals compares ticks and ignores Kind. Assigning the same instant with
                ' only a different Kind therefore stores nothing and raises no event, and the old
                ' Kind is kept.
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
                ' No trimming or format check happens before storing. Any string the caller
                ' supplies replaces the old one.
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
                ' No range check: zero, negative numbers or values above periodNum are stored as
                ' given and notified like any other change.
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
                ' Independent of currentPeriod and periodNum. Nothing here keeps gameEndPeriod
                ' consistent with them.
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
                ' The event fires only after a real change of id. Reassigning the same id is
                ' silent, so handlers cannot use it as a reload signal.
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
                ' Boolean.Equals, so only a True/False flip stores and notifies.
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
                ' Not tied to overtimeNum. Each of the two setters notifies on its own, so
                ' updating both raises two separate events.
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
                ' Stored on its own. Nothing in the class derives or caches a total from periodNum
                ' and this value, so changing one raises no event for the other.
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
                ' Only the id is kept, with no link to venueNameOnGR, so the two can disagree
                ' after separate updates.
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
                ' Same reference rule as the other strings. Text equal in content but held in a
                ' new instance still raises the event.
                If (Object.ReferenceEquals(Me.venueNameOnGRField, value) <> true) Then
                    Me.venueNameOnGRField = value
                    Me.RaisePropertyChanged("venueNameOnGR")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The single change event of clsGamedata. RaisePropertyChanged is the only code here that
        ''' raises it, and each data-member setter goes through it.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so a subclass can raise change notifications for names of its own. A new
        ''' PropertyChangedEventArgs is built on every call, with Me as sender.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when no handler is attached, so setters work with no
            ' subscriber. Handlers run synchronously inside the calling setter, so a slow or
            ' throwing handler delays or aborts that assignment's caller after the field has
            ' already changed.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsSignatureBlock", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice"),  _
     System.SerializableAttribute()>  _
    Partial Public Class clsSignatureBlock
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Own unknown-element store for clsSignatureBlock, separate from every other class. It is
        ''' skipped by binary serialization in the same way as the one on clsGamedata.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' All five members of this class are strings. The class neither validates nor combines
        ''' them.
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
        
        ''' <summary>
        ''' Written by the serializer during reading and raises no change event, so code watching
        ''' PropertyChanged never learns of it.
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
        ''' The element is named "data" on the wire because the property is. Renaming the property
        ''' breaks the match.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property data() As String
            Get
                Return Me.dataField
            End Get
            Set
                ' A new string instance always counts as a change, even when its text is identical
                ' to the stored one.
                If (Object.ReferenceEquals(Me.dataField, value) <> true) Then
                    Me.dataField = value
                    Me.RaisePropertyChanged("data")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property signatureGoffA() As String
            Get
                Return Me.signatureGoffAField
            End Get
            Set
                ' Each signature property is set and notified independently. Filling all four
                ' raises four events in the order of assignment.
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
                ' Nothing over Nothing is the one string case that is guaranteed to stay silent,
                ' since both sides are the same reference.
                If (Object.ReferenceEquals(Me.signatureRef2Field, value) <> true) Then
                    Me.signatureRef2Field = value
                    Me.RaisePropertyChanged("signatureRef2")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Separate event from the other classes. Subscribing on one type hears nothing from
        ''' another.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' With no subscribers this line has no effect. Otherwise every handler runs before the
            ' setter returns.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsAction", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice"),  _
     System.SerializableAttribute()>  _
    Partial Public Class clsAction
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Unknown elements of an action record are kept here per instance, so each action in a
        ''' list carries its own leftovers.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Uppercase initial, so ordinal ordering writes it before all lowercase members and even
        ''' before PLAYFIELD_*.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GoalNetZoneAsForwardField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PLAYFIELD_LONGSIDE_METERSField As Double
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PLAYFIELD_SHORTSIDE_METERSField As Double
        
        ''' <summary>
        ''' Defaults to False both on construction and when the element is missing, so a missing
        ''' value reads as False.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private aPlayedLeftField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private actiontypeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private displayedtypeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gametimeMSField As Integer
        
        ''' <summary>
        ''' Kept as String rather than a number, so any text, including a non-numeric one,
        ''' deserializes without error. Any conversion falls to the code that reads it.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goaldistanceField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private hasVideoField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private idField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private playeridAwayField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private playeridHomeField As Integer
        
        ''' <summary>
        ''' Plain Integer with no allowed range enforced. Out-of-range values are stored as given.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private scoringAreaSeenFromGKField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private shottypeField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private subtypeField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private teamField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private withErrorField As Boolean
        
        ''' <summary>
        ''' Both coordinates are independent Integers. Nothing here checks them against the
        ''' PLAYFIELD_ dimensions held on the same object.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private xpField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ypField As Integer
        
        ''' <summary>
        ''' Browsable(False) keeps this out of designer property lists. The setter bypasses change
        ''' notification.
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
        
        ''' <summary>
        ''' clsAction keeps its own copy of the field dimensions, separate from clsGamedata. No code
        ''' here keeps the two in step.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PLAYFIELD_LONGSIDE_METERS() As Double
            Get
                Return Me.PLAYFIELD_LONGSIDE_METERSField
            End Get
            Set
                ' The Double comparison treats NaN as equal to NaN and 0.0 as equal to -0.0, so
                ' neither pair triggers a store.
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
                ' Reference comparison. A string read afresh from another source counts as new
                ' even with equal text.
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
                ' Integer comparison. The value is stored unscaled and unchecked, so negative
                ' numbers are accepted.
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
                ' Only a real True/False flip notifies.
                If (Me.hasVideoField.Equals(value) <> true) Then
                    Me.hasVideoField = value
                    Me.RaisePropertyChanged("hasVideo")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property id() As Integer
            Get
                Return Me.idField
            End Get
            Set
                ' The id is mutable with no uniqueness check. Two actions in one collection may
                ' hold the same id.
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
                ' playeridAway and playeridHome are unrelated fields. The class does not require
                ' only one to be set or either to agree with team.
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
                ' Any Integer is accepted. No enumeration or lookup restricts the code values.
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
                ' Independent of shottype and actiontype. Changing one never notifies for the
                ' others.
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
                ' Defaults to False, so an action received without this element reads as having no
                ' error.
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
                ' Setting xp and then yp raises two events. A handler that acts on the first sees
                ' the new xp with the old yp.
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
        
        ''' <summary>
        ''' Only RaisePropertyChanged below raises this event for clsAction instances.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The sender is Me, so a handler shared across many actions can tell which one
            ' changed.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsGameOfficial", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice"),  _
     System.SerializableAttribute()>  _
    Partial Public Class clsGameOfficial
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Extension store for clsGameOfficial. Like the other classes, it is filled during
        ''' deserialization and re-emitted when the same instance is sent back.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' All four members are strings. Each is written into the XML body under its property name,
        ''' with no change to the value.
        ''' </summary>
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
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property functionName() As String
            Get
                Return Me.functionNameField
            End Get
            Set
                ' Reference comparison, so equal text in a new instance still stores and notifies.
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
                ' Not parsed as a number despite holding a number-like identifier. Leading zeros
                ' and any other text are preserved exactly.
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
                ' Stored and notified exactly like the other strings. The class applies no
                ' transformation, so the value goes out as it was set.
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
                ' No trimming. Names differing only in whitespace count as different and raise the
                ' event.
                If (Object.ReferenceEquals(Me.personNameField, value) <> true) Then
                    Me.personNameField = value
                    Me.RaisePropertyChanged("personName")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The change event for clsGameOfficial, separate from that of each other class.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Handlers run synchronously after the field update, so the new value is already
            ' readable when they run.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
