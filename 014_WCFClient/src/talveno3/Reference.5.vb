' Defines three serializable data contracts that carry goal, penalty and puck-position records
' across a service boundary, each as a flat set of private fields behind public properties. The
' DataContractSerializer reads and writes the properties marked DataMember, while the
' OptionalField and NonSerialized markers on the fields govern the binary formatter path that
' Serializable enables. Every data-member setter compares the incoming value with the stored one
' and, only when they differ, stores it and calls RaisePropertyChanged, so bound views refresh
' once per real change. The classes share no state with each other, and no property has to be set
' before another. Members the contract does not know are parked in ExtensionData, so they survive
' a read followed by a write of the same instance.
Option Strict On
Option Explicit On

Imports System

Namespace talveno3
    
    ''' <summary>
    ''' The contract Name pins the wire element to clsGoal independently of the class name, so
    ''' renaming the class leaves the exchanged data unchanged, but editing the Name or Namespace
    ''' strings does not. Serializable also lets the binary formatter persist instances, and
    ''' DebuggerStepThrough makes the debugger step over these property bodies rather than into
    ''' them.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsGoal", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice"),  _
     System.SerializableAttribute()>  _
    Public Class clsGoal
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds incoming members that match no DataMember here; the DataContractSerializer fills
        ''' it on read and writes it back on write. NonSerialized keeps it out of the binary
        ''' formatter's output, so a binary copy loses those unknown members.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets the binary formatter accept a stream that lacks this field, leaving
        ''' it at 0 instead of failing. The same default holds on the DataContract path: DataMember
        ''' leaves IsRequired at False, so an absent element means the setter is simply never
        ''' called.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GoalNetAreaAsForwardField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private assist2ByField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private assistByField As Integer
        
        ''' <summary>
        ''' String fields start as Nothing, not as text; a message that omits extra1 leaves it
        ''' Nothing, so code reading string members should test for Nothing first.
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
        ''' Boolean fields default to False, so a missing isEmptyNet element and an explicit False
        ''' arrive as the same value and cannot be told apart afterwards.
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
        ''' np1 to np6 and pp1 to pp6 are six independent slots each; nothing in this class orders
        ''' them, ties them to one another or checks that a slot is filled, and an unset slot just
        ''' holds 0.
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
        ''' The only Double in clsGoal, so its setter guards with Double.Equals, whose treatment of
        ''' NaN and signed zero differs from the Integer members.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private scoringDistanceField As Double
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private scoringZoneSeenFromGKField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private shottypeField As Integer
        
        ''' <summary>
        ''' Browsable(False) hides this from property grids. Unlike the data members, its setter
        ''' neither compares nor raises PropertyChanged, so replacing the extension data is never
        ''' seen by bound views.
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
        ''' DataMember with no Name or Order writes the element under the property name, and the
        ''' serializer orders such members by ordinal name comparison; because uppercase sorts
        ''' before lowercase, GoalNetAreaAsForward is written first, ahead of assist2By. Renaming a
        ''' property therefore changes both its element name and its position on the wire.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property GoalNetAreaAsForward() As Integer
            Get
                Return Me.GoalNetAreaAsForwardField
            End Get
            Set
                ' Integer.Equals compares values, so assigning the stored value again is a no-op:
                ' setting 7 over 7 skips both the store and the event, while setting 8 over 7
                ' stores 8 and raises exactly one PropertyChanged.
                If (Me.GoalNetAreaAsForwardField.Equals(value) <> true) Then
                    Me.GoalNetAreaAsForwardField = value
                    ' The literal must match the property name exactly, since bindings look the
                    ' property up by this string; a rename that misses the literal leaves bound
                    ' views showing the old value.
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
                ' assist2By and assistBy are stored separately with no check between them;
                ' assigning the same number to both is accepted and raises one event for each.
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
                ' The store happens before the event, so a handler that reads assistBy already
                ' sees the new value.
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
                ' For strings the guard is ReferenceEquals, not a text comparison: assigning a
                ' different String object with identical text counts as a change and still raises
                ' PropertyChanged, whereas assigning Nothing over Nothing, or the very same
                ' instance again, raises nothing.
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
                ' extra2 follows the same reference rule as extra1; no length or format is
                ' enforced, so any text, or Nothing, is stored exactly as given.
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
                ' gameStrength is a raw Integer with no range check; any value, negative included,
                ' is stored and written out unchanged.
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
                ' gametime is unvalidated; nothing here relates it to goalnr or
                ' playByPlayActionID, so keeping them consistent is left to the code that fills
                ' the object.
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
                ' id carries no uniqueness rule; two instances may hold the same id, and nothing
                ' here detects it.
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
                ' isEmptyNet, isGTG, isGWG, isOwnGoal and isPShot are independent flags; any
                ' combination, all True included, is stored without cross-checks, and each setter
                ' raises only its own name.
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
                ' On a fresh instance the flag is already False, so assigning False raises no
                ' event; only assigning True is a visible change.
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
                ' np1 through np6 notify individually, so filling all six slots raises up to six
                ' separate PropertyChanged events, one per slot whose value actually differs.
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
                ' clsGoal and clsPenalty each expose a playByPlayActionID Integer, but neither
                ' class references the other; these classes do not link records by this value
                ' themselves.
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
                ' pp1 through pp6 mirror np1 through np6 in behavior: independent Integers,
                ' default 0, one event per changed slot.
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
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property scoredBy() As Integer
            Get
                Return Me.scoredByField
            End Get
            Set
                ' scoredBy, assistBy and assist2By are plain Integers; the setter does not check
                ' that they differ from one another or that any of them is non-zero.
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
                ' scoredByHomeTeam is independent of isOwnGoal; setting one never changes the
                ' other.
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
                ' Double.Equals treats NaN as equal to NaN and 0.0 as equal to -0.0, so assigning
                ' NaN over NaN, or -0.0 over 0.0, raises no event and in the second case keeps the
                ' old sign. Any other difference, however small, such as 12.5 over 12.4999, stores
                ' the new value and notifies.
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
                ' scoringZoneSeenFromGK and shottype are plain Integers with no range check;
                ' nothing in this class maps the numbers to anything.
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
                If (Me.shottypeField.Equals(value) <> true) Then
                    Me.shottypeField = value
                    Me.RaisePropertyChanged("shottype")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Handlers are not data members, so the DataContractSerializer neither writes nor restores
        ''' them; an instance it creates starts with no subscribers, which is why the setter calls
        ''' it makes while reading notify no one.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' RaiseEvent does nothing when no handler is attached, so no null check is needed.
        ''' Handlers run synchronously on the thread that called the setter, after the value is
        ''' stored. Protected lets a derived class raise the event for a name of its choosing.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' clsPenalty uses the same contract pattern as clsGoal under its own wire name; by ordinal
    ''' name order its elements begin with calcEndTime, then calcStartTime, and end with starttime.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsPenalty", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice"),  _
     System.SerializableAttribute()>  _
    Public Class clsPenalty
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Unknown penalty members sent by the other side land here, so they can be passed back
        ''' unchanged, provided the same instance is written out again.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' calcEndTime, calcStartTime, endtime, gametime and starttime are five separate Integers;
        ''' no setter keeps them ordered or consistent, so an end earlier than its start is stored
        ''' as given.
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
        ''' penaltyLengthSeconds and pim are independent; changing one leaves the other as it was,
        ''' so both must be set if both are shown.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private penaltyLengthSecondsField As Integer
        
        ''' <summary>
        ''' penaltyType is free text with no fixed set of values in this class; any comparison
        ''' against it happens in calling code.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private penaltyTypeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pimField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private playByPlayActionIDField As Integer
        
        ''' <summary>
        ''' servedBy and offender are separate Integers; they may hold the same value, and neither
        ''' is required to be set.
        ''' </summary>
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
                ' Assigning ExtensionData raises no event; setting it to Nothing drops any unknown
                ' members before the next write.
                Me.extensionDataField = value
            End Set
        End Property
        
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
                ' A change to endtime notifies only under the name endtime; nothing recalculates
                ' calcEndTime, so views showing both need each one assigned.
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
                ' Because False is also the default, setting False on a fresh instance raises no
                ' event; only True is a visible change there.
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
                ' The reference guard means a penaltyType read from one message and then
                ' reassigned from another source with equal text still raises an event.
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
                ' pim stores whatever Integer it is given, zero or negative included.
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
                If (Me.starttimeField.Equals(value) <> true) Then
                    Me.starttimeField = value
                    Me.RaisePropertyChanged("starttime")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' clsPuckPosition describes a timed span with zones under the same change-notifying contract
    ''' pattern; by ordinal name order its elements run from displayedtype and durationMS through to
    ''' zone.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsPuckPosition", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice"),  _
     System.SerializableAttribute()>  _
    Public Class clsPuckPosition
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Kept out of binary output by NonSerialized, like the other two classes' extension data.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private displayedtypeField As String
        
        ''' <summary>
        ''' timeBeginMS, timeEndMS and durationMS are stored separately and never derived from each
        ''' other: with a begin of 1000 and an end of 4500, durationMS stays whatever was assigned
        ''' rather than becoming 3500.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private durationMSField As Integer
        
        ''' <summary>
        ''' exitZone and zone are independent Integers; nothing requires them to differ or to fall
        ''' in any range.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private exitZoneField As Integer
        
        ''' <summary>
        ''' homeTeamPlayedLeft defaults to False, so an instance read without this element behaves
        ''' as if False had been sent.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private homeTeamPlayedLeftField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private idField As Integer
        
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
                ' displayedtype uses the reference guard, so equal text held in a different String
                ' object still counts as a change.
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
                ' No check keeps durationMS non-negative or consistent with the span it sits
                ' beside.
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
                ' As Integers, the millisecond fields hold at most 2147483647, about 24.8 days;
                ' assigning beyond that fails in the caller's conversion, not here.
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
                ' Setting timeEndMS raises only timeEndMS; views deriving a duration from it must
                ' recompute on that name themselves.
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
                ' zone is written last in ordinal order, after timeEndMS.
                If (Me.zoneField.Equals(value) <> true) Then
                    Me.zoneField = value
                    Me.RaisePropertyChanged("zone")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Identical in behavior to the other two classes' RaisePropertyChanged; each class keeps
        ''' its own event, so a handler attached to a clsPuckPosition never hears changes on a
        ''' clsGoal.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
