' Defines three data-contract classes that carry a goal record, a penalty record and a
' puck-position record between this client and a web service. Each is a set of properties that the
' DataContractSerializer reads and writes by property name. Every class keeps its values in
' private backing fields and exposes them through properties whose setters raise PropertyChanged
' only when the stored value actually changes. Incoming members the class does not declare are
' kept in ExtensionData, so they survive a read-then-write round trip. No class computes, derives
' or validates anything: each value stays exactly as received or assigned. The three classes share
' no state with one another.
Namespace zennevik2WS
    
    ''' <summary>
    ''' The contract name and namespace in DataContractAttribute are what the serializer matches
    ''' against the service's messages, so editing either string breaks the exchange even though the
    ''' code still compiles. SerializableAttribute also enables formatter-based serialization, which
    ''' works on the private fields rather than on the properties. DebuggerStepThrough makes the
    ''' debugger step over these accessors instead of into them.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsGoal", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice"),  _
     System.SerializableAttribute()>  _
    Public Class clsGoal
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' NonSerialized makes formatter-based serialization skip this field. Extension data
        ''' therefore travels only through the ExtensionData property that the
        ''' DataContractSerializer uses, and after a formatter round trip this field is Nothing.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField on this and each following field lets formatter-based deserialization
        ''' accept a stream that lacks the field. The field then keeps its default of 0, False or
        ''' Nothing, which cannot be told apart from a real 0 or False that was sent.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GoalNetAreaAsForwardField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private assist2ByField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private assistByField As Integer
        
        ''' <summary>
        ''' A String field defaults to Nothing rather than an empty string, so readers of extra1 and
        ''' extra2 must allow for Nothing when the value was never sent or set.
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
        ''' The six np fields and the six pp fields are separate Integer fields with no array behind
        ''' them, so code that walks them has to name each one.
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
        ''' This is the only Double in the class; every other field is an Integer, a Boolean or a
        ''' String.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private scoringDistanceField As Double
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private scoringZoneSeenFromGKField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private shottypeField As Integer
        
        ''' <summary>
        ''' ExtensionData gets and sets its field with no change check and no PropertyChanged, so
        ''' replacing it is invisible to bound views. On read, the DataContractSerializer fills it
        ''' with elements that have no matching DataMember, and on write it emits them again. This
        ''' lets members added by the service survive a round trip through this class.
        ''' BrowsableAttribute(False) hides it from property grids.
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
        ''' A DataMember with no Name uses the property name, case included, as the element name, so
        ''' this spelling must match the service exactly; otherwise the incoming value lands in
        ''' ExtensionData and the property stays 0. With no Order given, the serializer writes the
        ''' members in alphabetical order.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property GoalNetAreaAsForward() As Integer
            Get
                Return Me.GoalNetAreaAsForwardField
            End Get
            Set
                ' Integer.Equals compares by value, so assigning the value already held does
                ' nothing. With the field at 3, setting 3 raises no event, while setting 5 stores
                ' 5 and raises one PropertyChanged for "GoalNetAreaAsForward".
                If (Me.GoalNetAreaAsForwardField.Equals(value) <> true) Then
                    Me.GoalNetAreaAsForwardField = value
                    ' The event is raised after the field is written, so a handler that reads the
                    ' property back sees the new value.
                    Me.RaisePropertyChanged("GoalNetAreaAsForward")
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
                    ' The text passed here must equal the property name exactly. Binders look the
                    ' property up by this string, so a rename that misses it leaves bound views
                    ' showing stale data.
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
                    ' No setter in this class checks one player value against another; assistBy,
                    ' assist2By and scoredBy accept any Integer, equal values included.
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
                ' ReferenceEquals compares instances, not text. Nothing to Nothing raises nothing,
                ' Nothing to "" raises, and assigning a different String object with the same
                ' characters still stores it and raises PropertyChanged.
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
                ' Because the comparison is by reference, code that builds the same text afresh
                ' and assigns it on every pass raises an event each time.
                If (Object.ReferenceEquals(Me.extra2Field, value) <> true) Then
                    Me.extra2Field = value
                    Me.RaisePropertyChanged("extra2")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gameStrength() As Integer
            Get
                Return Me.gameStrengthField
            End Get
            Set
                ' Any Integer is stored, negative or zero included; no range is enforced.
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
                ' A missing gametime element leaves 0, the same value as an explicit 0, so 0 alone
                ' does not show whether the service sent a time.
                If (Me.gametimeField.Equals(value) <> true) Then
                    Me.gametimeField = value
                    Me.RaisePropertyChanged("gametime")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalnr() As Integer
            Get
                Return Me.goalnrField
            End Get
            Set
                ' goalnr is stored as given, with no check for order or uniqueness across goals.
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
                ' An id of 0 is both the default and what an absent element yields, so a new
                ' instance and a record without an id look the same.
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
                ' Boolean.Equals means only a flip between True and False raises the event; a
                ' missing element leaves False.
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
                ' Each flag is held in its own field, and setting one never changes another.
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
                ' As with the other flags, nothing here derives isGWG from the goal data; it holds
                ' exactly what was set.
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
                ' isOwnGoal is independent of scoredBy and scoredByHomeTeam; the class does not
                ' adjust either when this flag changes.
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
                ' Same change-only rule as the other Boolean flags: False to True raises once, and
                ' a second True raises nothing.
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
                ' np1 to np6 and pp1 to pp6 follow one identical pattern, so a change to one
                ' accessor's logic has to be repeated in all twelve to keep them consistent.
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
                ' Each setter raises its event with its own name, so a copy-paste that leaves
                ' "np1" here would report the wrong property to binders.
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
        
        ''' <summary>
        ''' clsGoal and clsPenalty each declare their own playByPlayActionID; nothing in either
        ''' class links the two values.
        ''' </summary>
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
        Public Property pp1() As Integer
            Get
                Return Me.pp1Field
            End Get
            Set
                ' Zero is the value for an unset pp slot and also for a slot sent as 0.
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
        ''' scoredBy is a plain Integer; the class does not check that it differs from either assist
        ''' value.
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
                ' Only a real change from one Boolean to the other raises "scoredByHomeTeam".
                If (Me.scoredByHomeTeamField.Equals(value) <> true) Then
                    Me.scoredByHomeTeamField = value
                    Me.RaisePropertyChanged("scoredByHomeTeam")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property scoringDistance() As Double
            Get
                Return Me.scoringDistanceField
            End Get
            Set
                ' Double.Equals treats NaN as equal to NaN, so assigning NaN twice raises the
                ' event once. It also treats 0.0 and -0.0 as equal, so setting -0.0 over 0.0
                ' raises nothing and keeps the stored 0.0.
                If (Me.scoringDistanceField.Equals(value) <> true) Then
                    Me.scoringDistanceField = value
                    Me.RaisePropertyChanged("scoringDistance")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property scoringZoneSeenFromGK() As Integer
            Get
                Return Me.scoringZoneSeenFromGKField
            End Get
            Set
                ' Stored as a plain Integer with no range check; a missing element reads as 0.
                If (Me.scoringZoneSeenFromGKField.Equals(value) <> true) Then
                    Me.scoringZoneSeenFromGKField = value
                    Me.RaisePropertyChanged("scoringZoneSeenFromGK")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property shottype() As Integer
            Get
                Return Me.shottypeField
            End Get
            Set
                ' shottype is the last member alphabetically among this class's lowercase names
                ' and follows the same change-only setter pattern.
                If (Me.shottypeField.Equals(value) <> true) Then
                    Me.shottypeField = value
                    Me.RaisePropertyChanged("shottype")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Handlers run synchronously on whichever thread calls a setter, so properties set from a
        ''' background thread run any UI-bound handlers on that thread too.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' RaiseEvent does nothing when no handler is attached, so no null check is needed. Being
        ''' Protected, a derived class can raise the event for its own properties. During
        ''' deserialization the serializer creates the object without running a constructor and
        ''' assigns through the setters before any caller can attach a handler, so reading from the
        ''' service raises no visible events.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Contract name and namespace must match the service's "clsPenalty" contract. Apart from the
    ''' member set, the class uses exactly the same storage, change-only notification and
    ''' extension-data handling as clsGoal.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsPenalty", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice"),  _
     System.SerializableAttribute()>  _
    Public Class clsPenalty
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Skipped by formatter-based serialization; extension data round-trips only through the
        ''' DataContractSerializer path.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' As in clsGoal, every OptionalField here falls back to 0, False or Nothing when absent
        ''' from a formatter stream.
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
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private penaltyLengthSecondsField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private penaltyTypeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pimField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private playByPlayActionIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private servedByField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private starttimeField As Integer
        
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
        Public Property calcEndTime() As Integer
            Get
                Return Me.calcEndTimeField
            End Get
            Set
                ' calcEndTime and calcStartTime are stored on their own; this class computes
                ' neither from starttime, endtime or the penalty length.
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
                ' endtime is independent of calcEndTime; setting one leaves the other unchanged.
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
                ' This gametime belongs to the penalty and has no tie to the gametime of any
                ' clsGoal instance.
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
                ' Only a flip between True and False raises "isHomeTeam"; an absent element leaves
                ' False.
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
                ' offender and servedBy are separate Integers, and nothing here requires them to
                ' differ or to be equal.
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
                ' Neither penaltyLengthSeconds nor pim is derived from the other, so setting one
                ' leaves the other unchanged.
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
                ' As with the other String members, ReferenceEquals means a new String instance
                ' with identical text still counts as a change and raises "penaltyType".
                If (Object.ReferenceEquals(Me.penaltyTypeField, value) <> true) Then
                    Me.penaltyTypeField = value
                    Me.RaisePropertyChanged("penaltyType")
                End If
            End Set
        End Property
        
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
                    ' Stored as given; any link to a goal's playByPlayActionID must be made by
                    ' callers.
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
                If (Me.servedByField.Equals(value) <> true) Then
                    Me.servedByField = value
                    Me.RaisePropertyChanged("servedBy")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property starttime() As Integer
            Get
                Return Me.starttimeField
            End Get
            Set
                ' starttime is stored as received; nothing checks that it comes before endtime.
                If (Me.starttimeField.Equals(value) <> true) Then
                    Me.starttimeField = value
                    Me.RaisePropertyChanged("starttime")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Same synchronous, calling-thread event as in clsGoal.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' No handler attached means no effect; a derived class may call this for added properties.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Contract name "clsPuckPosition" must match the service's contract. Storage, notification and
    ''' extension-data handling are the same as in the other two classes.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsPuckPosition", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice"),  _
     System.SerializableAttribute()>  _
    Public Class clsPuckPosition
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Not written by formatter-based serialization; only the DataContractSerializer carries
        ''' unknown members through ExtensionData.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private displayedtypeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private durationMSField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private exitZoneField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private homeTeamPlayedLeftField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private idField As Integer
        
        ''' <summary>
        ''' Times in this class are Integers, so the largest value is 2,147,483,647 ms, about 24.8
        ''' days. A caller converting a larger Long gets an overflow before the setter runs.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private timeBeginMSField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private timeEndMSField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private zoneField As Integer
        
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
        Public Property displayedtype() As String
            Get
                Return Me.displayedtypeField
            End Get
            Set
                ' The reference comparison here means two distinct String objects with the same
                ' text still raise "displayedtype".
                If (Object.ReferenceEquals(Me.displayedtypeField, value) <> true) Then
                    Me.displayedtypeField = value
                    Me.RaisePropertyChanged("displayedtype")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property durationMS() As Integer
            Get
                Return Me.durationMSField
            End Get
            Set
                ' durationMS is not computed from timeBeginMS and timeEndMS. With a begin of 1000
                ' and an end of 4000, durationMS stays at whatever was set, 0 if absent, rather
                ' than becoming 3000.
                If (Me.durationMSField.Equals(value) <> true) Then
                    Me.durationMSField = value
                    Me.RaisePropertyChanged("durationMS")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property exitZone() As Integer
            Get
                Return Me.exitZoneField
            End Get
            Set
                ' exitZone and zone are separate Integers; setting one never changes the other.
                If (Me.exitZoneField.Equals(value) <> true) Then
                    Me.exitZoneField = value
                    Me.RaisePropertyChanged("exitZone")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property homeTeamPlayedLeft() As Boolean
            Get
                Return Me.homeTeamPlayedLeftField
            End Get
            Set
                ' Only a flip between True and False raises "homeTeamPlayedLeft"; an absent
                ' element leaves False.
                If (Me.homeTeamPlayedLeftField.Equals(value) <> true) Then
                    Me.homeTeamPlayedLeftField = value
                    Me.RaisePropertyChanged("homeTeamPlayedLeft")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property id() As Integer
            Get
                Return Me.idField
            End Get
            Set
                ' An id of 0 is both the default and the value when the element is missing.
                If (Me.idField.Equals(value) <> true) Then
                    Me.idField = value
                    Me.RaisePropertyChanged("id")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property timeBeginMS() As Integer
            Get
                Return Me.timeBeginMSField
            End Get
            Set
                ' No ordering is enforced between timeBeginMS and timeEndMS; an end before the
                ' begin is stored as given.
                If (Me.timeBeginMSField.Equals(value) <> true) Then
                    Me.timeBeginMSField = value
                    Me.RaisePropertyChanged("timeBeginMS")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property timeEndMS() As Integer
            Get
                Return Me.timeEndMSField
            End Get
            Set
                If (Me.timeEndMSField.Equals(value) <> true) Then
                    Me.timeEndMSField = value
                    Me.RaisePropertyChanged("timeEndMS")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property zone() As Integer
            Get
                Return Me.zoneField
            End Get
            Set
                ' Any Integer is accepted as the zone, with no range check.
                If (Me.zoneField.Equals(value) <> true) Then
                    Me.zoneField = value
                    Me.RaisePropertyChanged("zone")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Raised only by the setters above, never by the ExtensionData property.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same pattern as in the other classes: a silent no-op without handlers, and callable from
        ''' derived classes.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
