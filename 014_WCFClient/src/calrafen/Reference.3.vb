' Holds four serializable property-bag classes that are exchanged with a service as data
' contracts, each keeping its values in private fields behind public properties. The data-contract
' serializer reads and writes each class through its DataMember properties, using the contract
' name and namespace on the class attribute, so those names, not the .NET type names, decide what
' matches on the wire. Every data-member setter compares the new value with the stored one, and
' only on a difference stores it and calls RaisePropertyChanged, which fires
' INotifyPropertyChanged for any bound control or listener. Incoming members that a class does not
' declare are kept in ExtensionData and written back out on the next send. The classes share no
' state, need no call order, and no member validates, converts or derives a value.
Option Strict On
Option Explicit On


Namespace calrafen
    
    ''' <summary>
    ''' DataContractAttribute fixes the contract name and XML namespace that the serializer matches
    ''' against; if either differs from what the service sends, no incoming element binds and every
    ''' member comes through at its default. SerializableAttribute also enables field-based
    ''' formatter serialization, which is why the fields below carry NonSerialized and OptionalField
    ''' markers. DebuggerStepThrough makes the debugger step over these accessors rather than into
    ''' them.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsGameWinningShot", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice"),  _
     System.SerializableAttribute()>  _
    Public Class clsGameWinningShot
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Kept out of the field-based serialization that SerializableAttribute turns on, so
        ''' unknown members travel only through the data-contract path via the ExtensionData
        ''' property.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets a formatter-based deserialization succeed when the stream lacks this
        ''' field, leaving it at 0 instead of failing; every data field in these classes carries the
        ''' same marker.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalieField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gwsShotOrderField As Integer
        
        ''' <summary>
        ''' When the element is absent from an incoming message this stays False, which cannot be
        ''' told apart from an explicit False sent by the service.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private hasScoredField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private idField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private isHomeTeamField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private playerField As Integer
        
        ''' <summary>
        ''' The serializer fills this with any incoming elements that match no DataMember here and
        ''' writes them back when the object is serialized again, so a member the service has and
        ''' this class lacks survives a round trip. Browsable(false) hides it from property grids,
        ''' and unlike the data members its setter raises no change notification.
        ''' </summary>
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' With no Name argument the element name is the property name, case included, so renaming
        ''' the property changes the wire contract. IsRequired is not set, so a missing element
        ''' leaves the field at 0 rather than failing deserialization.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalie() As Integer
            Get
                Return Me.goalieField
            End Get
            Set
                ' Integer.Equals compares values, so assigning the value already stored is a
                ' no-op: with goalie at 7, setting 7 raises nothing, while setting 9 stores 9 and
                ' raises PropertyChanged with "goalie".
                If (Me.goalieField.Equals(value) <> true) Then
                    Me.goalieField = value
                    ' The string passed must match the property name exactly, because listeners
                    ' such as data bindings look the property up by that text; a typo here
                    ' silently stops updates.
                    Me.RaisePropertyChanged("goalie")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Any Integer is accepted, including 0 and negatives; nothing here enforces a range or
        ''' uniqueness of shot order across instances.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gwsShotOrder() As Integer
            Get
                Return Me.gwsShotOrderField
            End Get
            Set
                If (Me.gwsShotOrderField.Equals(value) <> true) Then
                    Me.gwsShotOrderField = value
                    Me.RaisePropertyChanged("gwsShotOrder")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property hasScored() As Boolean
            Get
                Return Me.hasScoredField
            End Get
            Set
                ' Boolean.Equals gives the same guard as the Integer setters: only a flip from
                ' False to True or back stores the value and notifies.
                If (Me.hasScoredField.Equals(value) <> true) Then
                    Me.hasScoredField = value
                    Me.RaisePropertyChanged("hasScored")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' A plain Integer with no identity meaning inside this class; two instances with equal id
        ''' are still separate objects that compare by reference.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property id() As Integer
            Get
                Return Me.idField
            End Get
            Set
                ' The serializer assigns through this setter when reading a message, so an
                ' incoming id of 0 meets the default 0 and neither stores nor raises anything,
                ' while any other value is stored and raises the event on an object no handler can
                ' yet be attached to.
                If (Me.idField.Equals(value) <> true) Then
                    Me.idField = value
                    Me.RaisePropertyChanged("id")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Serialized after id and before player, since with no Order given the data members are
        ''' written in ordinal alphabetical order of their names.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property isHomeTeam() As Boolean
            Get
                Return Me.isHomeTeamField
            End Get
            Set
                If (Me.isHomeTeamField.Equals(value) <> true) Then
                    Me.isHomeTeamField = value
                    Me.RaisePropertyChanged("isHomeTeam")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property player() As Integer
            Get
                Return Me.playerField
            End Get
            Set
                ' Example: player at 12 set to 12 again does nothing; set to 15 it stores 15 and
                ' raises "player" once.
                If (Me.playerField.Equals(value) <> true) Then
                    Me.playerField = value
                    Me.RaisePropertyChanged("player")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Declared through Implements so frameworks that watch INotifyPropertyChanged pick it up;
        ''' handlers run synchronously on whichever thread calls the setter.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so a subclass can raise notifications for members it adds. RaiseEvent does
        ''' nothing when no handler is attached, so on an object with no listeners the setters
        ''' simply store the value.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' A new event-args object is built per change and the sender is this instance, so one
            ' handler can serve many records and tell them apart by sender.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Same contract pattern as the preceding class under its own contract name in the shared
    ''' namespace; it carries one Integer time value and two text values.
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
        ''' An Integer in whatever unit the service uses; this class neither converts nor checks it,
        ''' and it is a separate field from the gametime members of the other classes.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gametimeField As Integer
        
        ''' <summary>
        ''' Strings default to Nothing when the element is absent, so code reading this must allow
        ''' for Nothing; the text is stored exactly as received and nothing parses it as a number.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private jerseyNrAwayField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private jerseyNrHomeField As String
        
        ''' <summary>
        ''' As in each class here, unknown incoming members land in this holder; setting it to
        ''' Nothing drops them from the next outgoing message.
        ''' </summary>
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Written before jerseyNrAway and jerseyNrHome because members without an Order are
        ''' emitted in ordinal alphabetical order; the serializer reads them back in that same
        ''' order, and an element met out of order does not bind and its member keeps its default.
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
                ' Strings are compared by reference, not by content: assigning a different String
                ' instance holding the same text still stores it and raises PropertyChanged, while
                ' assigning Nothing over Nothing, or the very same instance again, does nothing.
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
                ' Same reference check as jerseyNrAway; the two values are independent and nothing
                ' keeps them consistent with each other or with gametime.
                If (Object.ReferenceEquals(Me.jerseyNrHomeField, value) <> true) Then
                    Me.jerseyNrHomeField = value
                    Me.RaisePropertyChanged("jerseyNrHome")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Each class declares its own copy of this helper and of the event, since none of them
        ''' shares a base class beyond Object.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' The widest contract in this namespace, with thirty-one data members covering ids, flags,
    ''' codes and two groups of six Integer slots, all stored as received with no checks between
    ''' members.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsGoal", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice"),  _
     System.SerializableAttribute()>  _
    Public Class clsGoal
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' The only member here whose name starts with a capital letter; ordinal ordering puts
        ''' uppercase before lowercase, so its element is written first, ahead of assist2By.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GoalNetZoneAsForwardField As Integer
        
        ''' <summary>
        ''' assist2By is written before assistBy because the character '2' precedes 'B' in ordinal
        ''' order, so the two keep that order on the wire even though the names read the other way.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private assist2ByField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private assistByField As Integer
        
        ''' <summary>
        ''' Free text carried as-is; nothing in this class gives it meaning or limits its length,
        ''' and like the other strings it is Nothing when absent.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private extra1Field As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private extra2Field As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gameStrengthField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gametimeField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalnrField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private idField As Integer
        
        ''' <summary>
        ''' The five Boolean flags that follow are independent fields; nothing prevents any
        ''' combination of them being set at once.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private isEmptyNetField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private isGTGField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private isGWGField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private isOwnGoalField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private isPShotField As Boolean
        
        ''' <summary>
        ''' np1 to np6 and pp1 to pp6 are twelve separate Integer members, not an array, so each is
        ''' its own element and its own notification name; adding a seventh slot means adding a
        ''' field, a property with DataMember and its setter guard.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private np1Field As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private np2Field As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private np3Field As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private np4Field As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private np5Field As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private np6Field As Integer
        
        ''' <summary>
        ''' A member of the same name also exists in clsPenalty as a separate field; nothing here
        ''' links a goal to a penalty through it.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private playByPlayActionIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pp1Field As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pp2Field As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pp3Field As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pp4Field As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pp5Field As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pp6Field As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private scoredByField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private scoredByHomeTeamField As Boolean
        
        ''' <summary>
        ''' Like GoalNetZoneAsForward this is a bare Integer code; the class does not translate
        ''' between the two or check that they agree.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private scoringAreaSeenFromGKField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private shottypeField As Integer
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Member names are matched case-sensitively, so changing this to a lowercase initial would
        ''' stop it binding to the element the service sends and would also move it in the written
        ''' order.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property GoalNetZoneAsForward() As Integer
            Get
                Return Me.GoalNetZoneAsForwardField
            End Get
            Set
                ' Example: after deserialization sets this to 3, assigning 3 again raises nothing;
                ' assigning 4 stores it and raises "GoalNetZoneAsForward".
                If (Me.GoalNetZoneAsForwardField.Equals(value) <> true) Then
                    Me.GoalNetZoneAsForwardField = value
                    Me.RaisePropertyChanged("GoalNetZoneAsForward")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property assist2By() As Integer
            Get
                Return Me.assist2ByField
            End Get
            Set
                If (Me.assist2ByField.Equals(value) <> true) Then
                    Me.assist2ByField = value
                    Me.RaisePropertyChanged("assist2By")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property assistBy() As Integer
            Get
                Return Me.assistByField
            End Get
            Set
                If (Me.assistByField.Equals(value) <> true) Then
                    Me.assistByField = value
                    Me.RaisePropertyChanged("assistBy")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property extra1() As String
            Get
                Return Me.extra1Field
            End Get
            Set
                ' Same reference comparison as the other string members: setting extra1 to Nothing
                ' while it holds text stores Nothing and raises "extra1", and a second Nothing
                ' assignment is then a no-op.
                If (Object.ReferenceEquals(Me.extra1Field, value) <> true) Then
                    Me.extra1Field = value
                    Me.RaisePropertyChanged("extra1")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property extra2() As String
            Get
                Return Me.extra2Field
            End Get
            Set
                If (Object.ReferenceEquals(Me.extra2Field, value) <> true) Then
                    Me.extra2Field = value
                    Me.RaisePropertyChanged("extra2")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' An Integer stored as given; no range is enforced and nothing relates it to the np or pp
        ''' slots.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gameStrength() As Integer
            Get
                Return Me.gameStrengthField
            End Get
            Set
                If (Me.gameStrengthField.Equals(value) <> true) Then
                    Me.gameStrengthField = value
                    Me.RaisePropertyChanged("gameStrength")
                End If
            End Set
        End Property
        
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
        
        ''' <summary>
        ''' Any Integer is accepted; no sequence or uniqueness is kept across clsGoal instances, so
        ''' numbering is up to the sender.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalnr() As Integer
            Get
                Return Me.goalnrField
            End Get
            Set
                If (Me.goalnrField.Equals(value) <> true) Then
                    Me.goalnrField = value
                    Me.RaisePropertyChanged("goalnr")
                End If
            End Set
        End Property
        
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
        Public Property isEmptyNet() As Boolean
            Get
                Return Me.isEmptyNetField
            End Get
            Set
                ' Notifies only on a real change, so a listener sees one event when this goes from
                ' False to True and none for repeated True assignments.
                If (Me.isEmptyNetField.Equals(value) <> true) Then
                    Me.isEmptyNetField = value
                    Me.RaisePropertyChanged("isEmptyNet")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property isGTG() As Boolean
            Get
                Return Me.isGTGField
            End Get
            Set
                If (Me.isGTGField.Equals(value) <> true) Then
                    Me.isGTGField = value
                    Me.RaisePropertyChanged("isGTG")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property isGWG() As Boolean
            Get
                Return Me.isGWGField
            End Get
            Set
                If (Me.isGWGField.Equals(value) <> true) Then
                    Me.isGWGField = value
                    Me.RaisePropertyChanged("isGWG")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property isOwnGoal() As Boolean
            Get
                Return Me.isOwnGoalField
            End Get
            Set
                If (Me.isOwnGoalField.Equals(value) <> true) Then
                    Me.isOwnGoalField = value
                    Me.RaisePropertyChanged("isOwnGoal")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property isPShot() As Boolean
            Get
                Return Me.isPShotField
            End Get
            Set
                If (Me.isPShotField.Equals(value) <> true) Then
                    Me.isPShotField = value
                    Me.RaisePropertyChanged("isPShot")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property np1() As Integer
            Get
                Return Me.np1Field
            End Get
            Set
                ' Each slot raises its own property name, so a listener that wants all twelve must
                ' handle twelve different names.
                If (Me.np1Field.Equals(value) <> true) Then
                    Me.np1Field = value
                    Me.RaisePropertyChanged("np1")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property np2() As Integer
            Get
                Return Me.np2Field
            End Get
            Set
                If (Me.np2Field.Equals(value) <> true) Then
                    Me.np2Field = value
                    Me.RaisePropertyChanged("np2")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property np3() As Integer
            Get
                Return Me.np3Field
            End Get
            Set
                If (Me.np3Field.Equals(value) <> true) Then
                    Me.np3Field = value
                    Me.RaisePropertyChanged("np3")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property np4() As Integer
            Get
                Return Me.np4Field
            End Get
            Set
                If (Me.np4Field.Equals(value) <> true) Then
                    Me.np4Field = value
                    Me.RaisePropertyChanged("np4")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property np5() As Integer
            Get
                Return Me.np5Field
            End Get
            Set
                If (Me.np5Field.Equals(value) <> true) Then
                    Me.np5Field = value
                    Me.RaisePropertyChanged("np5")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property np6() As Integer
            Get
                Return Me.np6Field
            End Get
            Set
                If (Me.np6Field.Equals(value) <> true) Then
                    Me.np6Field = value
                    Me.RaisePropertyChanged("np6")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property playByPlayActionID() As Integer
            Get
                Return Me.playByPlayActionIDField
            End Get
            Set
                ' Stored and compared like any other Integer; 0 is both the default and a value a
                ' message can carry, so the two cases look the same here.
                If (Me.playByPlayActionIDField.Equals(value) <> true) Then
                    Me.playByPlayActionIDField = value
                    Me.RaisePropertyChanged("playByPlayActionID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pp1() As Integer
            Get
                Return Me.pp1Field
            End Get
            Set
                If (Me.pp1Field.Equals(value) <> true) Then
                    Me.pp1Field = value
                    Me.RaisePropertyChanged("pp1")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pp2() As Integer
            Get
                Return Me.pp2Field
            End Get
            Set
                If (Me.pp2Field.Equals(value) <> true) Then
                    Me.pp2Field = value
                    Me.RaisePropertyChanged("pp2")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pp3() As Integer
            Get
                Return Me.pp3Field
            End Get
            Set
                If (Me.pp3Field.Equals(value) <> true) Then
                    Me.pp3Field = value
                    Me.RaisePropertyChanged("pp3")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pp4() As Integer
            Get
                Return Me.pp4Field
            End Get
            Set
                If (Me.pp4Field.Equals(value) <> true) Then
                    Me.pp4Field = value
                    Me.RaisePropertyChanged("pp4")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pp5() As Integer
            Get
                Return Me.pp5Field
            End Get
            Set
                If (Me.pp5Field.Equals(value) <> true) Then
                    Me.pp5Field = value
                    Me.RaisePropertyChanged("pp5")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pp6() As Integer
            Get
                Return Me.pp6Field
            End Get
            Set
                If (Me.pp6Field.Equals(value) <> true) Then
                    Me.pp6Field = value
                    Me.RaisePropertyChanged("pp6")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' scoredBy, assistBy and assist2By are separate Integers; nothing checks that they differ
        ''' or that assists are set only together with a scorer.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property scoredBy() As Integer
            Get
                Return Me.scoredByField
            End Get
            Set
                If (Me.scoredByField.Equals(value) <> true) Then
                    Me.scoredByField = value
                    Me.RaisePropertyChanged("scoredBy")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property scoredByHomeTeam() As Boolean
            Get
                Return Me.scoredByHomeTeamField
            End Get
            Set
                ' Example: a goal read with this element absent has False; setting True then
                ' raises "scoredByHomeTeam" once.
                If (Me.scoredByHomeTeamField.Equals(value) <> true) Then
                    Me.scoredByHomeTeamField = value
                    Me.RaisePropertyChanged("scoredByHomeTeam")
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
                ' Written last among clsGoal members by ordinal ordering, since "shottype" sorts
                ' after "scoringAreaSeenFromGK" ('h' follows 'c').
                If (Me.shottypeField.Equals(value) <> true) Then
                    Me.shottypeField = value
                    Me.RaisePropertyChanged("shottype")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same helper as in the other classes; property names passed to it are plain strings, so
        ''' renaming a property here needs the matching string changed too.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Under its own contract name, this class carries several Integer time values in pairs plus
    ''' length and count values, and stores each as delivered without deriving one from another.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsPenalty", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice"),  _
     System.SerializableAttribute()>  _
    Public Class clsPenalty
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Held separately from endtime; this class never computes calcEndTime or calcStartTime
        ''' from starttime, endtime or penaltyLengthSeconds, so any relation among them is kept only
        ''' by whoever sets them.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private calcEndTimeField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private calcStartTimeField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private endtimeField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gametimeField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private idField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private isHomeTeamField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private offenderField As Integer
        
        ''' <summary>
        ''' Stored without any check against pim, endtime or starttime; a value of 0 may mean either
        ''' absent or sent as 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private penaltyLengthSecondsField As Integer
        
        ''' <summary>
        ''' Nothing when the element is absent; the text is carried as-is and no list of allowed
        ''' values is enforced here.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private penaltyTypeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pimField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private playByPlayActionIDField As Integer
        
        ''' <summary>
        ''' An Integer separate from offender; the two may hold the same or different values and
        ''' nothing here compares them.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private servedByField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private starttimeField As Integer
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Ordinal ordering writes calcEndTime before calcStartTime, because 'E' precedes 'S', and
        ''' both before endtime.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property calcEndTime() As Integer
            Get
                Return Me.calcEndTimeField
            End Get
            Set
                If (Me.calcEndTimeField.Equals(value) <> true) Then
                    Me.calcEndTimeField = value
                    Me.RaisePropertyChanged("calcEndTime")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property calcStartTime() As Integer
            Get
                Return Me.calcStartTimeField
            End Get
            Set
                If (Me.calcStartTimeField.Equals(value) <> true) Then
                    Me.calcStartTimeField = value
                    Me.RaisePropertyChanged("calcStartTime")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property endtime() As Integer
            Get
                Return Me.endtimeField
            End Get
            Set
                If (Me.endtimeField.Equals(value) <> true) Then
                    Me.endtimeField = value
                    Me.RaisePropertyChanged("endtime")
                End If
            End Set
        End Property
        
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
        Public Property isHomeTeam() As Boolean
            Get
                Return Me.isHomeTeamField
            End Get
            Set
                If (Me.isHomeTeamField.Equals(value) <> true) Then
                    Me.isHomeTeamField = value
                    Me.RaisePropertyChanged("isHomeTeam")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property offender() As Integer
            Get
                Return Me.offenderField
            End Get
            Set
                If (Me.offenderField.Equals(value) <> true) Then
                    Me.offenderField = value
                    Me.RaisePropertyChanged("offender")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property penaltyLengthSeconds() As Integer
            Get
                Return Me.penaltyLengthSecondsField
            End Get
            Set
                If (Me.penaltyLengthSecondsField.Equals(value) <> true) Then
                    Me.penaltyLengthSecondsField = value
                    Me.RaisePropertyChanged("penaltyLengthSeconds")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property penaltyType() As String
            Get
                Return Me.penaltyTypeField
            End Get
            Set
                ' Reference comparison again: a fresh String with the same text as the stored one
                ' still counts as a change and raises "penaltyType".
                If (Object.ReferenceEquals(Me.penaltyTypeField, value) <> true) Then
                    Me.penaltyTypeField = value
                    Me.RaisePropertyChanged("penaltyType")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Written after penaltyType and before playByPlayActionID, since 'i' precedes 'l' in "pim"
        ''' against "playByPlayActionID".
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pim() As Integer
            Get
                Return Me.pimField
            End Get
            Set
                If (Me.pimField.Equals(value) <> true) Then
                    Me.pimField = value
                    Me.RaisePropertyChanged("pim")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property playByPlayActionID() As Integer
            Get
                Return Me.playByPlayActionIDField
            End Get
            Set
                If (Me.playByPlayActionIDField.Equals(value) <> true) Then
                    Me.playByPlayActionIDField = value
                    Me.RaisePropertyChanged("playByPlayActionID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property servedBy() As Integer
            Get
                Return Me.servedByField
            End Get
            Set
                ' Example: servedBy at 0 after deserialization; assigning 0 raises nothing,
                ' assigning 22 stores it and raises "servedBy".
                If (Me.servedByField.Equals(value) <> true) Then
                    Me.servedByField = value
                    Me.RaisePropertyChanged("servedBy")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Written last of all clsPenalty members, after servedBy, because "se" sorts before "st"
        ''' in ordinal order.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property starttime() As Integer
            Get
                Return Me.starttimeField
            End Get
            Set
                If (Me.starttimeField.Equals(value) <> true) Then
                    Me.starttimeField = value
                    Me.RaisePropertyChanged("starttime")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Listeners receive one event per changed property, so assigning several members in a row
        ''' raises several separate events in assignment order.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
