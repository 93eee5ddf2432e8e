' Defines three data-contract classes that carry goal, penalty and puck-position records between a
' service and this client through the DataContractSerializer. All three share one pattern: private
' backing fields, one public property per wire member, and a PropertyChanged event for data
' binding. The serializer maps incoming XML onto the properties by member name, within the
' contract name and namespace given in each class's DataContract attribute. Any element a class
' does not know is kept in ExtensionData, so the object can be sent back out without losing it.
' Every data-member setter compares the new value with the stored one, stores it, and only then
' raises PropertyChanged through the class's own RaisePropertyChanged. No setter checks ranges or
' relations between members, so the objects hold exactly what the service or caller put in them.
Option Strict On
Option Explicit On


Namespace zennevik2SYTAVIO
    
    ''' <summary>
    ''' The serializer matches the service's XML against the Name and Namespace strings in
    ''' DataContractAttribute, not against the VB class name. Renaming the class therefore leaves
    ''' the wire format alone, but changing either string stops every incoming goal element from
    ''' being recognised. SerializableAttribute also lets field-based formatters write the private
    ''' backing fields. When both attributes are present, the DataContractSerializer follows the
    ''' data-contract rules. DebuggerStepThrough makes the debugger step over these accessors.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsGoal", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice"),  _
     System.SerializableAttribute()>  _
    Public Class clsGoal
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' This field is excluded from field-based serialization. The DataContractSerializer fills
        ''' and reads it only through the IExtensibleDataObject interface, and nothing else in this
        ''' class inspects it.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets a field-based formatter read a stream that lacks this field, leaving
        ''' it at its default instead of failing. Every backing field carries it, so streams written
        ''' with more or fewer fields stay readable. The fields are declared in ordinal name order,
        ''' which is also the order the data members are written.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GoalNetAreaAsForwardField As Integer
        
        ''' <summary>
        ''' When the element is absent, an Integer member like this reads 0, so a missing value
        ''' cannot be told apart from an explicit zero.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private assist2ByField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private assistByField As Integer
        
        ''' <summary>
        ''' A missing String member stays Nothing rather than empty text, so code reading extra1 or
        ''' extra2 must allow for Nothing.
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
        ''' A missing Boolean reads False, the same as an explicit false; this holds for every
        ''' Boolean member in the class.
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
        ''' np1 to np6 and pp1 to pp6 are twelve independent Integer members. The class links none
        ''' of them to another, and each reads 0 when its element is missing.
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
        ''' This is the only Double member in the class. The XML form of a double can carry INF,
        ''' -INF or NaN, and these arrive as the matching Double special values rather than as an
        ''' error.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private scoringDistanceField As Double
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private scoringZoneSeenFromGKField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private shottypeField As Integer
        
        ''' <summary>
        ''' Browsable(False) hides this property from property grids and designer binding lists. The
        ''' setter stores whatever it is given with no comparison and no PropertyChanged, so a bound
        ''' view never refreshes because of a change here.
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
        ''' DataMember sits on the property, not the field, so deserialization goes through this
        ''' setter and its Equals guard, and the property name becomes the element name. This member
        ''' is written first because uppercase 'G' (0x47) sorts before every lowercase letter in
        ''' ordinal order, putting it ahead of assist2By.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property GoalNetAreaAsForward() As Integer
            Get
                Return Me.GoalNetAreaAsForwardField
            End Get
            Set
                ' Integer.Equals compares values. Assigning 5 over 5 skips both the store and the
                ' event; only a real change, such as 5 to 6, notifies listeners.
                If (Me.GoalNetAreaAsForwardField.Equals(value) <> true) Then
                    Me.GoalNetAreaAsForwardField = value
                    ' The event is raised after the store, so a handler reading
                    ' GoalNetAreaAsForward sees the new value. The string must match the property
                    ' name exactly, or listeners filtering by name will not react.
                    Me.RaisePropertyChanged("GoalNetAreaAsForward")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' assist2By precedes assistBy on the wire because '2' (0x32) sorts before 'B' (0x42) in
        ''' ordinal comparison.
        ''' </summary>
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
                ' Strings are compared by reference, not by content. A different String instance
                ' with the same text still gets stored and raises the event, while assigning
                ' Nothing over Nothing, or the very same instance again, does nothing.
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
                ' extra2 follows the same reference-equality rule as extra1, so equal text held in
                ' a new instance still raises the event.
                If (Object.ReferenceEquals(Me.extra2Field, value) <> true) Then
                    Me.extra2Field = value
                    Me.RaisePropertyChanged("extra2")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' gameStrength is written before gametime because 'S' (0x53) precedes 't' (0x74) in
        ''' ordinal order.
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
        
        ''' <summary>
        ''' id is a plain Int32. A wire value outside -2147483648 to 2147483647 makes
        ''' deserialization fail rather than wrap around.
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
        Public Property isEmptyNet() As Boolean
            Get
                Return Me.isEmptyNetField
            End Get
            Set
                ' Boolean.Equals means only a true/false flip raises the event; re-assigning the
                ' same flag is silent.
                If (Me.isEmptyNetField.Equals(value) <> true) Then
                    Me.isEmptyNetField = value
                    Me.RaisePropertyChanged("isEmptyNet")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' isGTG is written before isGWG because 'T' sorts before 'W'.
        ''' </summary>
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
        
        ''' <summary>
        ''' playByPlayActionID sorts between the np and pp members, since "pl" comes before "pp" and
        ''' 'n' before 'p'.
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
        ''' scoredBy is written before scoredByHomeTeam because a name sorts ahead of any longer
        ''' name that starts with it.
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
                ' Double.Equals treats NaN as equal to NaN, so setting NaN twice raises the event
                ' only once, whereas the = operator would report a change every time. It also
                ' treats 0.0 and -0.0 as equal, so flipping the sign of zero stores nothing and
                ' raises nothing.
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
                ' Like every Integer member here, this value is stored as given with no range
                ' check, so negative or out-of-scale numbers pass through unchanged.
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
        ''' The event has no custom accessors, so VB keeps its handler list in a hidden field.
        ''' RaiseEvent does nothing when no handler is attached, which is why RaisePropertyChanged
        ''' needs no Nothing check.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' This method is Protected so a derived class can raise notifications for its own
        ''' properties; every setter above routes through here with its own property name. Handlers
        ''' run synchronously on the calling thread. A slow or throwing handler therefore delays or
        ''' aborts the calling setter, even though the field has already been updated by then.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' clsPenalty follows the same contract pattern as clsGoal, with its own contract name in the
    ''' same namespace. Its id, gametime and playByPlayActionID reuse names from clsGoal but are
    ''' separate members of a separate contract.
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
        ''' calcEndTime sorts before calcStartTime ('E' before 'S'), and both come before endtime
        ''' because 'c' precedes 'e'.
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
        
        ''' <summary>
        ''' penaltyType is the only String member of clsPenalty and reads Nothing when its element
        ''' is absent or nil.
        ''' </summary>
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
                ' No check ties calcEndTime to calcStartTime, endtime or penaltyLengthSeconds.
                ' Each setter stores its own value in isolation, so a caller can leave these
                ' members mutually inconsistent.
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
        
        ''' <summary>
        ''' penaltyLengthSeconds and pim are stored independently, and neither is derived from the
        ''' other in this class.
        ''' </summary>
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
                ' This uses the same reference comparison as the String members of clsGoal, so a
                ' new instance with identical text still raises the event.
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
                ' servedBy and offender are separate Integer members with no relation enforced
                ' between them.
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
        
        ''' <summary>
        ''' This mirrors clsGoal.RaisePropertyChanged: a fresh PropertyChangedEventArgs per call,
        ''' sent synchronously to any attached handlers.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' clsPuckPosition is the third contract in the same namespace, with the same extension-data
    ''' and change-notification plumbing as the two classes above.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsPuckPosition", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice"),  _
     System.SerializableAttribute()>  _
    Public Class clsPuckPosition
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' displayedtype reads Nothing when its element is missing, while every numeric member in
        ''' this class reads 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private displayedtypeField As String
        
        ''' <summary>
        ''' durationMS, timeBeginMS and timeEndMS are stored separately, and none is computed from
        ''' the others. For example, a begin of 1000, an end of 4000 and a durationMS of 0 is
        ''' accepted as is.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private durationMSField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private exitZoneField As Integer
        
        ''' <summary>
        ''' A missing element leaves homeTeamPlayedLeft False, which cannot be told apart from an
        ''' explicit false.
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
                ' Strings are compared by reference, so assigning equal text in a new String
                ' instance still raises PropertyChanged for displayedtype.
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
                ' timeBeginMS is written before timeEndMS because 'B' sorts before 'E'. Both are
                ' Int32, so their values are limited to about 2147483647.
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
        
        ''' <summary>
        ''' zone sorts last of all members, after timeEndMS, so it is written at the end. exitZone
        ''' is a separate member that comes much earlier in the order.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property zone() As Integer
            Get
                Return Me.zoneField
            End Get
            Set
                If (Me.zoneField.Equals(value) <> true) Then
                    Me.zoneField = value
                    Me.RaisePropertyChanged("zone")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same notification path as in the other two classes: each changed property calls this
        ''' once with its own name, after its field is updated.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
