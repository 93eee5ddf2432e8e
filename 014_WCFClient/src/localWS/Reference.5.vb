' Defines three data-contract record types that the DataContractSerializer exchanges with a web
' service. Each maps its data members to XML elements in the contract namespace declared on the
' class. Every type has the same shape: private backing fields, one public property per field that
' the serializer reads and writes, and a PropertyChanged event. The event fires only when a setter
' stores a value that differs from the current one. Elements the types do not know are kept in
' ExtensionData and written back when the object is serialized again. The types share no state and
' need no call order, so any instance can be filled in any sequence.
Namespace localWS
    
    ''' <summary>
    ''' DataContractSerializer matches the XML from the service against the contract Name and
    ''' Namespace, not the VB class name or namespace. Renaming the class leaves the wire format
    ''' alone, but editing either string stops incoming elements from being recognised. When
    ''' DataContractAttribute is present, that serializer ignores SerializableAttribute, which only
    ''' matters to formatters that write the private fields directly. DebuggerStepThroughAttribute
    ''' makes the debugger step over these accessors instead of into them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsGoal", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice"),  _
     System.SerializableAttribute()>  _
    Public Class clsGoal
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds any elements of a received message that match no data member here, so they survive
        ''' a read-modify-write round trip through DataContractSerializer. NonSerializedAttribute
        ''' excludes it from field-based formatters such as BinaryFormatter. An object restored that
        ''' way has Nothing here and has lost any preserved unknown elements.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' With OptionalFieldAttribute, field-based deserialization accepts a stream that lacks
        ''' this field instead of throwing. The field then keeps its type default: 0 for Integer,
        ''' False for Boolean, Nothing for String. DataContractSerializer ignores this attribute and
        ''' works through the DataMember properties instead.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GoalNetAreaAsForwardField As Integer
        
        ''' <summary>
        ''' No member sets an Order, so elements are written in ordinal order of the property names.
        ''' GoalNetAreaAsForward comes first because 'G' (71) sorts below every lowercase letter (97
        ''' and up). assist2By precedes assistBy because '2' (50) is lower than 'B' (66) at the
        ''' seventh character. Renaming a property both moves its element and changes the XML name
        ''' the service expects.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private assist2ByField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private assistByField As Integer
        
        ''' <summary>
        ''' DataMember leaves IsRequired false, so a reply that omits extra1 leaves this field
        ''' Nothing rather than an empty string.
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
        
        ''' <summary>
        ''' A reply without an id element leaves 0 here, so 0 cannot be told apart from a missing
        ''' value by looking at the field alone.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private idField As Integer
        
        ''' <summary>
        ''' By their third character the flags sort E, G, G, O, P: isEmptyNet, isGTG, isGWG,
        ''' isOwnGoal, isPShot. isGTG precedes isGWG because 'T' comes before 'W' at the fourth
        ''' character. A missing flag reads as False, the same as an explicit false.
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
        ''' np1 to np6 are six separate Integer slots, not an array. Code that walks them must name
        ''' each property, and each raises a notification under its own name.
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
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private playByPlayActionIDField As Integer
        
        ''' <summary>
        ''' pp1 to pp6 mirror the np slots: six independent Integers that sort by their trailing
        ''' digit and notify separately.
        ''' </summary>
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
        
        ''' <summary>
        ''' scoredBy sorts before scoredByHomeTeam because a name that is a prefix of another comes
        ''' first. Both precede scoringDistance because 'e' is lower than 'i' at the fifth
        ''' character. shottype ends the sequence because its 'h' follows 'c'.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private scoredByField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private scoredByHomeTeamField As Boolean
        
        ''' <summary>
        ''' scoringDistance is the only Double in this record. Its setter decides equality by
        ''' Double.Equals, which treats NaN and negative zero in its own way.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private scoringDistanceField As Double
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private scoringZoneSeenFromGKField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private shottypeField As Integer
        
        ''' <summary>
        ''' Implements IExtensibleDataObject. DataContractSerializer assigns this after reading
        ''' unknown elements and reads it back when writing, putting the stored elements into the
        ''' output. Unlike the data properties it raises no PropertyChanged, so bindings are never
        ''' told when it changes.
        ''' </summary>
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                ' Assigning Nothing discards whatever unknown elements were preserved, so a later
                ' send of this object omits them.
                Me.extensionDataField = value
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the value of the GoalNetAreaAsForward property.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property GoalNetAreaAsForward() As Integer
            Get
                Return Me.GoalNetAreaAsForwardField
            End Get
            Set
                ' The setter compares before storing, so PropertyChanged fires only on a real
                ' change. With the field at 3, assigning 3 does nothing, while assigning 5 stores
                ' 5 and raises one event named GoalNetAreaAsForward. Integer.Equals compares
                ' values, so for this type the test matches the <> operator.
                If (Me.GoalNetAreaAsForwardField.Equals(value) = false) Then
                    Me.GoalNetAreaAsForwardField = value
                    ' The field is written before the event is raised, so a handler that reads
                    ' GoalNetAreaAsForward during the notification already sees the new value.
                    ' Swapping these two lines would hand handlers the old one.
                    Me.RaisePropertyChanged("GoalNetAreaAsForward")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the value of the assist2By property.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property assist2By() As Integer
            Get
                Return Me.assist2ByField
            End Get
            Set
                If (Me.assist2ByField.Equals(value) = false) Then
                    Me.assist2ByField = value
                    ' The string must match the property name exactly, including case, because
                    ' bindings look up the property by this text. A misspelt name still compiles,
                    ' but anything bound to assist2By would no longer update.
                    Me.RaisePropertyChanged("assist2By")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the value of the assistBy property.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property assistBy() As Integer
            Get
                Return Me.assistByField
            End Get
            Set
                If (Me.assistByField.Equals(value) = false) Then
                    Me.assistByField = value
                    Me.RaisePropertyChanged("assistBy")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the value of the extra1 property.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property extra1() As String
            Get
                Return Me.extra1Field
            End Get
            Set
                ' Strings are compared by reference, not by text. If extra1 holds "ab" and a
                ' different String instance also containing "ab" is assigned, the test sees two
                ' objects, replaces the field and raises the event. Assigning the very same
                ' instance, or Nothing over Nothing, raises nothing.
                If (Object.ReferenceEquals(Me.extra1Field, value) = false) Then
                    Me.extra1Field = value
                    Me.RaisePropertyChanged("extra1")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the value of the extra2 property.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property extra2() As String
            Get
                Return Me.extra2Field
            End Get
            Set
                ' extra2 uses the same reference test. Nothing and an empty string are different
                ' references, so switching between them always notifies.
                If (Object.ReferenceEquals(Me.extra2Field, value) = false) Then
                    Me.extra2Field = value
                    Me.RaisePropertyChanged("extra2")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the value of the gameStrength property.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gameStrength() As Integer
            Get
                Return Me.gameStrengthField
            End Get
            Set
                ' No setter in this type validates its range or updates another member. A negative
                ' gameStrength is stored and announced like any other value.
                If (Me.gameStrengthField.Equals(value) = false) Then
                    Me.gameStrengthField = value
                    Me.RaisePropertyChanged("gameStrength")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the value of the gametime property.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gametime() As Integer
            Get
                Return Me.gametimeField
            End Get
            Set
                ' clsPenalty has a property with the same name, but the two are separate fields on
                ' different types, and each raises only its own instance's event.
                If (Me.gametimeField.Equals(value) = false) Then
                    Me.gametimeField = value
                    Me.RaisePropertyChanged("gametime")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the value of the goalnr property.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalnr() As Integer
            Get
                Return Me.goalnrField
            End Get
            Set
                If (Me.goalnrField.Equals(value) = false) Then
                    Me.goalnrField = value
                    Me.RaisePropertyChanged("goalnr")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the value of the id property.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property id() As Integer
            Get
                Return Me.idField
            End Get
            Set
                ' Any Integer, including 0 and negative numbers, is accepted for id; the setter
                ' only checks whether it differs from what is stored.
                If (Me.idField.Equals(value) = false) Then
                    Me.idField = value
                    Me.RaisePropertyChanged("id")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the value of the isEmptyNet property.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property isEmptyNet() As Boolean
            Get
                Return Me.isEmptyNetField
            End Get
            Set
                ' For Boolean flags, toggling False to True and back raises two events, one per
                ' change. Re-assigning the current value raises none.
                If (Me.isEmptyNetField.Equals(value) = false) Then
                    Me.isEmptyNetField = value
                    Me.RaisePropertyChanged("isEmptyNet")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the value of the isGTG property.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property isGTG() As Boolean
            Get
                Return Me.isGTGField
            End Get
            Set
                If (Me.isGTGField.Equals(value) = false) Then
                    Me.isGTGField = value
                    Me.RaisePropertyChanged("isGTG")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the value of the isGWG property.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property isGWG() As Boolean
            Get
                Return Me.isGWGField
            End Get
            Set
                If (Me.isGWGField.Equals(value) = false) Then
                    Me.isGWGField = value
                    Me.RaisePropertyChanged("isGWG")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the value of the isOwnGoal property.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property isOwnGoal() As Boolean
            Get
                Return Me.isOwnGoalField
            End Get
            Set
                If (Me.isOwnGoalField.Equals(value) = false) Then
                    Me.isOwnGoalField = value
                    Me.RaisePropertyChanged("isOwnGoal")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the value of the isPShot property.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property isPShot() As Boolean
            Get
                Return Me.isPShotField
            End Get
            Set
                If (Me.isPShotField.Equals(value) = false) Then
                    Me.isPShotField = value
                    Me.RaisePropertyChanged("isPShot")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the value of the np1 property.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property np1() As Integer
            Get
                Return Me.np1Field
            End Get
            Set
                If (Me.np1Field.Equals(value) = false) Then
                    Me.np1Field = value
                    Me.RaisePropertyChanged("np1")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the value of the np2 property.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property np2() As Integer
            Get
                Return Me.np2Field
            End Get
            Set
                If (Me.np2Field.Equals(value) = false) Then
                    Me.np2Field = value
                    Me.RaisePropertyChanged("np2")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the value of the np3 property.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property np3() As Integer
            Get
                Return Me.np3Field
            End Get
            Set
                If (Me.np3Field.Equals(value) = false) Then
                    Me.np3Field = value
                    Me.RaisePropertyChanged("np3")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the value of the np4 property.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property np4() As Integer
            Get
                Return Me.np4Field
            End Get
            Set
                If (Me.np4Field.Equals(value) = false) Then
                    Me.np4Field = value
                    Me.RaisePropertyChanged("np4")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the value of the np5 property.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property np5() As Integer
            Get
                Return Me.np5Field
            End Get
            Set
                If (Me.np5Field.Equals(value) = false) Then
                    Me.np5Field = value
                    Me.RaisePropertyChanged("np5")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the value of the np6 property.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property np6() As Integer
            Get
                Return Me.np6Field
            End Get
            Set
                If (Me.np6Field.Equals(value) = false) Then
                    Me.np6Field = value
                    Me.RaisePropertyChanged("np6")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the value of the playByPlayActionID property.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property playByPlayActionID() As Integer
            Get
                Return Me.playByPlayActionIDField
            End Get
            Set
                ' playByPlayActionID also appears on clsPenalty with the same Integer type.
                ' Nothing in these types links the two, so any match between records is made by
                ' code that reads both values.
                If (Me.playByPlayActionIDField.Equals(value) = false) Then
                    Me.playByPlayActionIDField = value
                    Me.RaisePropertyChanged("playByPlayActionID")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the value of the pp1 property.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pp1() As Integer
            Get
                Return Me.pp1Field
            End Get
            Set
                If (Me.pp1Field.Equals(value) = false) Then
                    Me.pp1Field = value
                    Me.RaisePropertyChanged("pp1")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the value of the pp2 property.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pp2() As Integer
            Get
                Return Me.pp2Field
            End Get
            Set
                If (Me.pp2Field.Equals(value) = false) Then
                    Me.pp2Field = value
                    Me.RaisePropertyChanged("pp2")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the value of the pp3 property.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pp3() As Integer
            Get
                Return Me.pp3Field
            End Get
            Set
                If (Me.pp3Field.Equals(value) = false) Then
                    Me.pp3Field = value
                    Me.RaisePropertyChanged("pp3")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the value of the pp4 property.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pp4() As Integer
            Get
                Return Me.pp4Field
            End Get
            Set
                If (Me.pp4Field.Equals(value) = false) Then
                    Me.pp4Field = value
                    Me.RaisePropertyChanged("pp4")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the value of the pp5 property.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pp5() As Integer
            Get
                Return Me.pp5Field
            End Get
            Set
                If (Me.pp5Field.Equals(value) = false) Then
                    Me.pp5Field = value
                    Me.RaisePropertyChanged("pp5")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the value of the pp6 property.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pp6() As Integer
            Get
                Return Me.pp6Field
            End Get
            Set
                If (Me.pp6Field.Equals(value) = false) Then
                    Me.pp6Field = value
                    Me.RaisePropertyChanged("pp6")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the value of the scoredBy property.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property scoredBy() As Integer
            Get
                Return Me.scoredByField
            End Get
            Set
                If (Me.scoredByField.Equals(value) = false) Then
                    Me.scoredByField = value
                    Me.RaisePropertyChanged("scoredBy")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the value of the scoredByHomeTeam property.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property scoredByHomeTeam() As Boolean
            Get
                Return Me.scoredByHomeTeamField
            End Get
            Set
                If (Me.scoredByHomeTeamField.Equals(value) = false) Then
                    Me.scoredByHomeTeamField = value
                    Me.RaisePropertyChanged("scoredByHomeTeam")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the value of the scoringDistance property.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property scoringDistance() As Double
            Get
                Return Me.scoringDistanceField
            End Get
            Set
                ' Double.Equals differs from the = operator in two edge cases. NaN.Equals(NaN) is
                ' True, so assigning NaN when the field already holds NaN raises no event.
                ' 0.0.Equals(-0.0) is True, so replacing 0.0 with -0.0 neither stores the new sign
                ' nor notifies. Any other difference, even 1.0 against 1.0000001, counts as a
                ' change.
                If (Me.scoringDistanceField.Equals(value) = false) Then
                    Me.scoringDistanceField = value
                    Me.RaisePropertyChanged("scoringDistance")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the value of the scoringZoneSeenFromGK property.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property scoringZoneSeenFromGK() As Integer
            Get
                Return Me.scoringZoneSeenFromGKField
            End Get
            Set
                If (Me.scoringZoneSeenFromGKField.Equals(value) = false) Then
                    Me.scoringZoneSeenFromGKField = value
                    Me.RaisePropertyChanged("scoringZoneSeenFromGK")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the value of the shottype property.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property shottype() As Integer
            Get
                Return Me.shottypeField
            End Get
            Set
                ' shottype follows the same value test as the other Integers. As the last member
                ' in ordinal order, its element is the final one written for this record.
                If (Me.shottypeField.Equals(value) = false) Then
                    Me.shottypeField = value
                    Me.RaisePropertyChanged("shottype")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The event uses PropertyChangedEventHandler, so binding engines and other
        ''' INotifyPropertyChanged consumers can subscribe through AddHandler. The handler list
        ''' lives on each instance, so listeners on one record hear nothing from another.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Every data setter calls this after storing its field. It is Protected, so a derived
        ''' class can raise notifications for members it adds. Passing a name that is no property
        ''' still raises the event; listeners simply find no match.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when no handler is attached, so setters work on a fresh
            ' object with no listeners. Otherwise the handlers run synchronously on the calling
            ' thread, in subscription order, before the setter returns, and an exception thrown by
            ' one propagates out of the setter.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Shares the contract namespace with clsGoal. The service tells the types apart only by the
    ''' contract Name given here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsPenalty", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice"),  _
     System.SerializableAttribute()>  _
    Public Class clsPenalty
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Serves the same purpose as in clsGoal: unknown elements of a penalty record are held
        ''' here between receiving and sending.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Ordinal ordering puts calcEndTime before calcStartTime ('E' before 'S' at the fifth
        ''' character) and both ahead of endtime. The order of the fields in the class has no effect
        ''' on the XML; only the property names decide it.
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
        ''' penaltyLengthSeconds sorts before penaltyType because 'L' precedes 'T' after the shared
        ''' "penalty" prefix.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private penaltyLengthSecondsField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private penaltyTypeField As String
        
        ''' <summary>
        ''' pim precedes playByPlayActionID because 'i' (105) is lower than 'l' (108) at the second
        ''' character.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pimField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private playByPlayActionIDField As Integer
        
        ''' <summary>
        ''' servedBy and offender are separate Integers that both default to 0, and nothing here
        ''' requires them to differ.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private servedByField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private starttimeField As Integer
        
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                ' As in clsGoal, this raises no change event, and replacing the value with Nothing
                ' drops preserved unknown penalty elements from the next send.
                Me.extensionDataField = value
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the value of the calcEndTime property.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property calcEndTime() As Integer
            Get
                Return Me.calcEndTimeField
            End Get
            Set
                ' calcEndTime, calcStartTime, endtime and starttime are four independent Integers.
                ' No setter checks that an end value is not before its start value, so a record
                ' can hold any combination the caller assigns.
                If (Me.calcEndTimeField.Equals(value) = false) Then
                    Me.calcEndTimeField = value
                    Me.RaisePropertyChanged("calcEndTime")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the value of the calcStartTime property.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property calcStartTime() As Integer
            Get
                Return Me.calcStartTimeField
            End Get
            Set
                If (Me.calcStartTimeField.Equals(value) = false) Then
                    Me.calcStartTimeField = value
                    Me.RaisePropertyChanged("calcStartTime")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the value of the endtime property.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property endtime() As Integer
            Get
                Return Me.endtimeField
            End Get
            Set
                If (Me.endtimeField.Equals(value) = false) Then
                    Me.endtimeField = value
                    Me.RaisePropertyChanged("endtime")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the value of the gametime property.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gametime() As Integer
            Get
                Return Me.gametimeField
            End Get
            Set
                If (Me.gametimeField.Equals(value) = false) Then
                    Me.gametimeField = value
                    Me.RaisePropertyChanged("gametime")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the value of the id property.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property id() As Integer
            Get
                Return Me.idField
            End Get
            Set
                If (Me.idField.Equals(value) = false) Then
                    Me.idField = value
                    Me.RaisePropertyChanged("id")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the value of the isHomeTeam property.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property isHomeTeam() As Boolean
            Get
                Return Me.isHomeTeamField
            End Get
            Set
                If (Me.isHomeTeamField.Equals(value) = false) Then
                    Me.isHomeTeamField = value
                    Me.RaisePropertyChanged("isHomeTeam")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the value of the offender property.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property offender() As Integer
            Get
                Return Me.offenderField
            End Get
            Set
                If (Me.offenderField.Equals(value) = false) Then
                    Me.offenderField = value
                    Me.RaisePropertyChanged("offender")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the value of the penaltyLengthSeconds property.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property penaltyLengthSeconds() As Integer
            Get
                Return Me.penaltyLengthSecondsField
            End Get
            Set
                ' penaltyLengthSeconds is not derived from starttime and endtime here. Setting it
                ' changes only this field and raises only its own notification, so code that keeps
                ' the values consistent must set each one.
                If (Me.penaltyLengthSecondsField.Equals(value) = false) Then
                    Me.penaltyLengthSecondsField = value
                    Me.RaisePropertyChanged("penaltyLengthSeconds")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the value of the penaltyType property.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property penaltyType() As String
            Get
                Return Me.penaltyTypeField
            End Get
            Set
                ' penaltyType uses the reference test. Assigning a newly built string with the
                ' same text as the current one, such as one read again from the service, still
                ' raises PropertyChanged for penaltyType.
                If (Object.ReferenceEquals(Me.penaltyTypeField, value) = false) Then
                    Me.penaltyTypeField = value
                    Me.RaisePropertyChanged("penaltyType")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the value of the pim property.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pim() As Integer
            Get
                Return Me.pimField
            End Get
            Set
                If (Me.pimField.Equals(value) = false) Then
                    Me.pimField = value
                    Me.RaisePropertyChanged("pim")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the value of the playByPlayActionID property.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property playByPlayActionID() As Integer
            Get
                Return Me.playByPlayActionIDField
            End Get
            Set
                If (Me.playByPlayActionIDField.Equals(value) = false) Then
                    Me.playByPlayActionIDField = value
                    Me.RaisePropertyChanged("playByPlayActionID")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the value of the servedBy property.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property servedBy() As Integer
            Get
                Return Me.servedByField
            End Get
            Set
                If (Me.servedByField.Equals(value) = false) Then
                    Me.servedByField = value
                    Me.RaisePropertyChanged("servedBy")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the value of the starttime property.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property starttime() As Integer
            Get
                Return Me.starttimeField
            End Get
            Set
                ' starttime is the last element in ordinal order for this record, so its position
                ' in the XML stays fixed after pim, playByPlayActionID and servedBy.
                If (Me.starttimeField.Equals(value) = false) Then
                    Me.starttimeField = value
                    Me.RaisePropertyChanged("starttime")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Each clsPenalty instance keeps its own subscriber list, independent of the same-named
        ''' event on clsGoal.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Each call allocates a new PropertyChangedEventArgs, so a burst of assignments
            ' produces one object per real change and none for assignments equal to the current
            ' value.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Shares the contract namespace with the other two types. Its eight data members sort as
    ''' displayedtype, durationMS, exitZone, homeTeamPlayedLeft, id, timeBeginMS, timeEndMS, zone,
    ''' matching the field order below.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsPuckPosition", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice"),  _
     System.SerializableAttribute()>  _
    Public Class clsPuckPosition
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds unknown elements of a received record so they are re-emitted on the next
        ''' serialization; field-based formatters skip it.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' displayedtype is the only String member of this type, so its setter is the only one here
        ''' that compares by reference.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private displayedtypeField As String
        
        ''' <summary>
        ''' durationMS is stored independently and is not computed from timeBeginMS and timeEndMS,
        ''' so assigning those two leaves it unchanged.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private durationMSField As Integer
        
        ''' <summary>
        ''' exitZone and zone are separate Integers; changing one raises an event only for that one.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private exitZoneField As Integer
        
        ''' <summary>
        ''' homeTeamPlayedLeft defaults to False, so a reply missing this element reads the same as
        ''' one that sends false.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private homeTeamPlayedLeftField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private idField As Integer
        
        ''' <summary>
        ''' timeBeginMS sorts before timeEndMS because 'B' precedes 'E' after the shared "time"
        ''' prefix.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private timeBeginMSField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private timeEndMSField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private zoneField As Integer
        
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the value of the displayedtype property.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property displayedtype() As String
            Get
                Return Me.displayedtypeField
            End Get
            Set
                ' Assigning a different String instance with the same text as displayedtype still
                ' replaces the field and notifies; only the identical instance is skipped.
                If (Object.ReferenceEquals(Me.displayedtypeField, value) = false) Then
                    Me.displayedtypeField = value
                    Me.RaisePropertyChanged("displayedtype")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the value of the durationMS property.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property durationMS() As Integer
            Get
                Return Me.durationMSField
            End Get
            Set
                If (Me.durationMSField.Equals(value) = false) Then
                    Me.durationMSField = value
                    Me.RaisePropertyChanged("durationMS")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the value of the exitZone property.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property exitZone() As Integer
            Get
                Return Me.exitZoneField
            End Get
            Set
                If (Me.exitZoneField.Equals(value) = false) Then
                    Me.exitZoneField = value
                    Me.RaisePropertyChanged("exitZone")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the value of the homeTeamPlayedLeft property.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property homeTeamPlayedLeft() As Boolean
            Get
                Return Me.homeTeamPlayedLeftField
            End Get
            Set
                If (Me.homeTeamPlayedLeftField.Equals(value) = false) Then
                    Me.homeTeamPlayedLeftField = value
                    Me.RaisePropertyChanged("homeTeamPlayedLeft")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the value of the id property.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property id() As Integer
            Get
                Return Me.idField
            End Get
            Set
                If (Me.idField.Equals(value) = false) Then
                    Me.idField = value
                    Me.RaisePropertyChanged("id")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the value of the timeBeginMS property.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property timeBeginMS() As Integer
            Get
                Return Me.timeBeginMSField
            End Get
            Set
                ' Any Integer is accepted for timeBeginMS, including negative values; the setter
                ' only checks whether it differs from what is stored.
                If (Me.timeBeginMSField.Equals(value) = false) Then
                    Me.timeBeginMSField = value
                    Me.RaisePropertyChanged("timeBeginMS")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the value of the timeEndMS property.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property timeEndMS() As Integer
            Get
                Return Me.timeEndMSField
            End Get
            Set
                ' Nothing forces timeEndMS to be at least timeBeginMS. With timeBeginMS at 500,
                ' assigning 400 here is stored and announced like any other change.
                If (Me.timeEndMSField.Equals(value) = false) Then
                    Me.timeEndMSField = value
                    Me.RaisePropertyChanged("timeEndMS")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets the value of the zone property.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property zone() As Integer
            Get
                Return Me.zoneField
            End Get
            Set
                If (Me.zoneField.Equals(value) = false) Then
                    Me.zoneField = value
                    Me.RaisePropertyChanged("zone")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' This subscriber list belongs to each clsPuckPosition instance and is separate from the
        ''' events on the other two types.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Runs handlers synchronously after the field is already updated, and does nothing
            ' when no one has subscribed.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
