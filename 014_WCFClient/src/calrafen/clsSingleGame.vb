Option Strict On
Option Explicit On

Namespace calrafen
    
    ''' <summary>
    ''' GeneratedCode marks this as tool output from System.Runtime.Serialization for a service
    ''' reference, so hand edits here are replaced when the reference is regenerated.
    ''' DebuggerStepThrough makes the debugger step over these simple accessors.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsSingleGame", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice"),  _
     System.SerializableAttribute()>  _
    Public Class clsSingleGame
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' This field is excluded from formatter-based serialization under SerializableAttribute.
        ''' The data contract serializer fills it through IExtensibleDataObject: elements this
        ''' contract does not know are kept here and written out again when the same object is
        ''' serialized. A message carrying extra members therefore survives a round trip through
        ''' this client.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets a formatter stream that lacks this field still deserialize, with the
        ''' field keeping its type default instead of failing. The data contract path does not use
        ''' it, because it reads and writes through the DataMember properties.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GTGplayerIDTeamAField As Integer
        
        ''' <summary>
        ''' Stored apart from the Team A field above. A message that carries only one of the two
        ''' leaves the other at 0. Nothing here copies, mirrors or compares values between the two
        ''' sides.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GTGplayerIDTeamBField As Integer
        
        ''' <summary>
        ''' Holds one Integer for the whole game, with no Team A or Team B variant. Unlike the pair
        ''' above, it has a single element on the wire and a single change event name.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GWGplayerIDField As Integer
        
        ''' <summary>
        ''' Opportunity and success counts are four separate Integers for each kind, and no ratio is
        ''' stored. A caller that computes one must handle an opportunity count of 0. For example, 0
        ''' successes out of 0 opportunities throws DivideByZeroException with the Integer operator
        ''' \ and gives NaN with /, which converts to Double first.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PenaltykillOpportunitiesTeamAField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PenaltykillOpportunitiesTeamBField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PenaltykillSuccessTeamAField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PenaltykillSuccessTeamBField As Integer
        
        ''' <summary>
        ''' Powerplay and penalty-kill counts for opposite teams are not tied together here.
        ''' PowerplayOpportunitiesTeamA of 4 next to PenaltykillOpportunitiesTeamB of 2 is stored
        ''' exactly as given, and changing one raises no event for the other.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PowerplayOpportunitiesTeamAField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PowerplayOpportunitiesTeamBField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PowerplaySuccessTeamAField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PowerplaySuccessTeamBField As Integer
        
        ''' <summary>
        ''' Game time is kept as text. No format is parsed or enforced here, and a missing element
        ''' leaves Nothing rather than an empty string.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TimeoutTakenAtGameTimeTeamAField As String
        
        ''' <summary>
        ''' Independent of the Team A timeout text. One side may hold a string while the other stays
        ''' Nothing, and each side raises only its own event.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TimeoutTakenAtGameTimeTeamBField As String
        
        ''' <summary>
        ''' Three division IDs are kept: one for the game and one for each team. Setting divisionID
        ''' leaves divisionIDTeamA and divisionIDTeamB untouched, so all three may hold different
        ''' numbers.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private divisionIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private divisionIDTeamAField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private divisionIDTeamBField As Integer
        
        ''' <summary>
        ''' The name is not looked up from divisionID. After the ID changes, this text keeps its old
        ''' value until divisionName is assigned as well.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private divisionNameField As String
        
        ''' <summary>
        ''' encounterID and encounterName are separate fields. Assigning one raises only its own
        ''' event and leaves the other as it was, so a caller that changes the encounter has to set
        ''' both.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private encounterIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private encounterNameField As String
        
        ''' <summary>
        ''' Stored as a full Date, with its time part and its Kind. Nothing strips the time or
        ''' converts between time zones, so two values on the same calendar day but with different
        ''' times count as different.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gameDateField As Date
        
        ''' <summary>
        ''' Date cannot hold Nothing. When this element is absent the field stays Date.MinValue, so
        ''' a check for a missing end time has to test for that value. The same applies to gameDate
        ''' and gameStartedAtLocalTime.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gameEndedAtLocalTimeField As Date
        
        ''' <summary>
        ''' An Integer that this class never maps to a phase name. A value of 0 is also what a
        ''' missing element leaves behind.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gameEndedInPhaseField As Integer
        
        ''' <summary>
        ''' The game name is stored as sent. It is not built from teamAseasonalName and
        ''' teamBseasonalName, so changing a team name leaves it unchanged.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gameNameField As String
        
        ''' <summary>
        ''' Start and end times are not checked against each other. An end earlier than the start is
        ''' stored as given, and so is an end still at Date.MinValue while the start is set.
        ''' Subtracting them gives a TimeSpan that can be negative: a start of 20:00 and an end of
        ''' 19:30 on the same day yield minus 30 minutes.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gameStartedAtLocalTimeField As Date
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gameStatusField As Integer
        
        ''' <summary>
        ''' The text form of the status is stored separately from gameStatus. Setting one never
        ''' updates the other, so the two can disagree unless both are assigned.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gameStatusAsTextField As String
        
        ''' <summary>
        ''' gameday is an Integer and gameDate is a Date. They are unrelated fields, and nothing
        ''' derives one from the other.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gamedayField As Integer
        
        ''' <summary>
        ''' The identifier is an ordinary settable Integer with change notification like any other
        ''' member. Nothing makes it read-only once deserialization has filled it, so assigning it
        ''' changes what this object sends next.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gameidField As Integer
        
        ''' <summary>
        ''' No setter checks values against other fields. Goals, leading, trailing and tied times
        ''' are stored exactly as given, and a success count larger than its opportunity count is
        ''' accepted.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsAField As Integer
        
        ''' <summary>
        ''' goalsA and goalsB are never compared here. No winner, draw or score text is derived, so
        ''' a 3 to 3 result is just two fields that each hold 3.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsBField As Integer
        
        ''' <summary>
        ''' Setting this flag to True changes no other field. Goals, times and counts keep whatever
        ''' values they already hold.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private isForfeitField As Boolean
        
        ''' <summary>
        ''' isForfeit, isPlayoff, isPullgame and isSwapped are four independent Booleans. Any
        ''' combination is stored as given, all four True included.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private isPlayoffField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private isPullgameField As Boolean
        
        ''' <summary>
        ''' Setting this flag swaps nothing. teamAid, teamBid and every Team A or Team B value stay
        ''' in their own fields, and only isSwapped raises an event.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private isSwappedField As Boolean
        
        ''' <summary>
        ''' Kept as a String rather than a Date. No parsing or time zone handling happens in this
        ''' class, and whatever format the service sends is stored unchanged.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lastchangeField As String
        
        ''' <summary>
        ''' Period and overtime lengths and counts are four independent Integers, and nothing
        ''' multiplies them. With numberOfPeriods 3 and lengthOfPeriod 20, a caller computes 60
        ''' itself. Overtime counts only if the caller also adds numberOfOvertimes times
        ''' lengthOfOvertime.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lengthOfOvertimeField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lengthOfPeriodField As Integer
        
        ''' <summary>
        ''' The location ID and locationName are held side by side. Neither is derived from the
        ''' other.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private locationIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private locationNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private numberOfOvertimesField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private numberOfPeriodsField As Integer
        
        ''' <summary>
        ''' Free text, stored without trimming or any length limit. An empty string and Nothing are
        ''' different values here, and switching between them raises PropertyChanged.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private officialCommentField As String
        
        ''' <summary>
        ''' A single Integer, not a collection. One number per team is held, whatever
        ''' numberOfPeriods says.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private shotsOnGoalperPeriodByTeamAField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private shotsOnGoalperPeriodByTeamBField As Integer
        
        ''' <summary>
        ''' Any Integer is accepted, negative values included. No lower or upper bound is applied.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private spectatorsField As Integer
        
        ''' <summary>
        ''' teamAid and teamBid are not checked against each other. The same ID on both sides, for
        ''' example 5 and 5, is stored as given.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private teamAidField As Integer
        
        ''' <summary>
        ''' The name is held next to the ID rather than looked up from it. After teamAid changes,
        ''' this text keeps its old value until it is assigned too.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private teamAseasonalNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private teamBidField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private teamBseasonalNameField As String
        
        ''' <summary>
        ''' Average and total fields are independent. Storing a new total does not recompute the
        ''' matching average, and this class holds nothing that could do so.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private timeOnPowerplayAverageTeamAField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private timeOnPowerplayAverageTeamBField As Integer
        
        ''' <summary>
        ''' With a total of 300 over 3 powerplays, a caller would expect an average of 100. Both
        ''' numbers arrive from the message, though, and nothing here checks that 300 \ 3 matches
        ''' the stored average.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private timeOnPowerplayTotalTeamAField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private timeOnPowerplayTotalTeamBField As Integer
        
        ''' <summary>
        ''' The shorthanded times have the same shape as the powerplay times above, but they are not
        ''' linked to them. Team A's shorthanded total is not required to equal Team B's powerplay
        ''' total.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private timeShorthandedAverageTeamAField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private timeShorthandedAverageTeamBField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private timeShorthandedTotalTeamAField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private timeShorthandedTotalTeamBField As Integer
        
        ''' <summary>
        ''' The leading, trailing and tied times are five separate Integers. Team A's leading time
        ''' is not forced to equal Team B's trailing time. Their sum with timeTied is not checked
        ''' against any game length.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private timeTeamALeadingField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private timeTeamATrailingField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private timeTeamBLeadingField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private timeTeamBTrailingField As Integer
        
        ''' <summary>
        ''' Last of the fields, and last in wire order too. Lowercase names sort after capitalised
        ''' ones, and timeTied follows timeTeamBTrailing because e sorts before i. The properties
        ''' below appear in the same order in which the serializer expects the elements.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private timeTiedField As Integer
        
        ''' <summary>
        ''' Holds the unknown elements from the last deserialization. Clearing or replacing it drops
        ''' them from the next outgoing message. This property is outside the change-notification
        ''' scheme, so setting it raises no event.
        ''' </summary>
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                ' On an object the caller creates with New, this returns Nothing, because nothing
                ' else in the class assigns the field. It gets a value only from the serializer or
                ' from the setter below.
                Return Me.extensionDataField
            End Get
            Set
                ' The reference is assigned with no comparison, so two objects can end up sharing
                ' one ExtensionDataObject instance.
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' With no explicit Name, the element name on the wire is the property name, case included.
        ''' Spellings such as gameid next to gameDate must therefore stay as they are. With no Order
        ''' given, members are expected in ordinal alphabetical order, which puts all capitalised
        ''' names before the lowercase ones, so renaming a member also moves its position.
        ''' IsRequired is left False. A missing element leaves the field at its default of 0, False,
        ''' Nothing or Date.MinValue, and that default cannot be told apart from a real value.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property GTGplayerIDTeamA() As Integer
            Get
                ' Integer is a value type, so the caller receives a copy, and changing that copy
                ' does not touch this object.
                Return Me.GTGplayerIDTeamAField
            End Get
            Set
                ' Value types are compared with Equals. Setting 3 over 3 does nothing. Going from
                ' 3 to 4 assigns first and then raises one event, so a handler that reads the
                ' property sees 4. The same pattern repeats for every Integer and Boolean property
                ' below.
                If (Me.GTGplayerIDTeamAField.Equals(value) <> True) Then
                    ' The data contract serializer also writes members through these setters while
                    ' it reads a message. The object it fills is new and has no handlers attached
                    ' yet, so those assignments raise events that nobody receives.
                    Me.GTGplayerIDTeamAField = value
                    Me.RaisePropertyChanged("GTGplayerIDTeamA")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property GTGplayerIDTeamB() As Integer
            Get
                Return Me.GTGplayerIDTeamBField
            End Get
            Set
                ' Equals already returns a Boolean, so comparing it with True through <> only
                ' negates it. If Not ... Equals(value) would behave the same.
                If (Me.GTGplayerIDTeamBField.Equals(value) <> True) Then
                    Me.GTGplayerIDTeamBField = value
                    Me.RaisePropertyChanged("GTGplayerIDTeamB")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property GWGplayerID() As Integer
            Get
                Return Me.GWGplayerIDField
            End Get
            Set
                If (Me.GWGplayerIDField.Equals(value) <> True) Then
                    Me.GWGplayerIDField = value
                    Me.RaisePropertyChanged("GWGplayerID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PenaltykillOpportunitiesTeamA() As Integer
            Get
                Return Me.PenaltykillOpportunitiesTeamAField
            End Get
            Set
                ' value is an Integer, so the Integer.Equals(Integer) overload is chosen and no
                ' boxing happens. On a fresh object, assigning 0 therefore raises nothing, while
                ' assigning 1 raises one event.
                If (Me.PenaltykillOpportunitiesTeamAField.Equals(value) <> True) Then
                    Me.PenaltykillOpportunitiesTeamAField = value
                    Me.RaisePropertyChanged("PenaltykillOpportunitiesTeamA")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PenaltykillOpportunitiesTeamB() As Integer
            Get
                Return Me.PenaltykillOpportunitiesTeamBField
            End Get
            Set
                If (Me.PenaltykillOpportunitiesTeamBField.Equals(value) <> True) Then
                    Me.PenaltykillOpportunitiesTeamBField = value
                    Me.RaisePropertyChanged("PenaltykillOpportunitiesTeamB")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PenaltykillSuccessTeamA() As Integer
            Get
                Return Me.PenaltykillSuccessTeamAField
            End Get
            Set
                If (Me.PenaltykillSuccessTeamAField.Equals(value) <> True) Then
                    Me.PenaltykillSuccessTeamAField = value
                    Me.RaisePropertyChanged("PenaltykillSuccessTeamA")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PenaltykillSuccessTeamB() As Integer
            Get
                Return Me.PenaltykillSuccessTeamBField
            End Get
            Set
                If (Me.PenaltykillSuccessTeamBField.Equals(value) <> True) Then
                    Me.PenaltykillSuccessTeamBField = value
                    Me.RaisePropertyChanged("PenaltykillSuccessTeamB")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PowerplayOpportunitiesTeamA() As Integer
            Get
                Return Me.PowerplayOpportunitiesTeamAField
            End Get
            Set
                ' Updating both sides takes two assignments and raises two separate events, in the
                ' order of assignment. If B is assigned second, a handler reacting to
                ' PowerplayOpportunitiesTeamA still sees the old PowerplayOpportunitiesTeamB value
                ' when it reads it.
                If (Me.PowerplayOpportunitiesTeamAField.Equals(value) <> True) Then
                    Me.PowerplayOpportunitiesTeamAField = value
                    Me.RaisePropertyChanged("PowerplayOpportunitiesTeamA")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PowerplayOpportunitiesTeamB() As Integer
            Get
                Return Me.PowerplayOpportunitiesTeamBField
            End Get
            Set
                If (Me.PowerplayOpportunitiesTeamBField.Equals(value) <> True) Then
                    Me.PowerplayOpportunitiesTeamBField = value
                    Me.RaisePropertyChanged("PowerplayOpportunitiesTeamB")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PowerplaySuccessTeamA() As Integer
            Get
                Return Me.PowerplaySuccessTeamAField
            End Get
            Set
                If (Me.PowerplaySuccessTeamAField.Equals(value) <> True) Then
                    Me.PowerplaySuccessTeamAField = value
                    Me.RaisePropertyChanged("PowerplaySuccessTeamA")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PowerplaySuccessTeamB() As Integer
            Get
                Return Me.PowerplaySuccessTeamBField
            End Get
            Set
                If (Me.PowerplaySuccessTeamBField.Equals(value) <> True) Then
                    Me.PowerplaySuccessTeamBField = value
                    Me.RaisePropertyChanged("PowerplaySuccessTeamB")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TimeoutTakenAtGameTimeTeamA() As String
            Get
                ' Returns the stored instance itself. Writing that same instance back through the
                ' setter does nothing and raises no event, because the reference check sees the
                ' identical object.
                Return Me.TimeoutTakenAtGameTimeTeamAField
            End Get
            Set
                ' Strings are compared by reference, not by text. A new string instance holding
                ' the same characters, such as one read from another message or built from user
                ' input, still counts as a change: it is stored and PropertyChanged is raised.
                ' Assigning the very same instance, or Nothing over Nothing, raises nothing. The
                ' other String properties use the same rule, so a switch to a text comparison
                ' there would stop events that listeners currently receive.
                If (Object.ReferenceEquals(Me.TimeoutTakenAtGameTimeTeamAField, value) <> True) Then
                    Me.TimeoutTakenAtGameTimeTeamAField = value
                    Me.RaisePropertyChanged("TimeoutTakenAtGameTimeTeamA")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TimeoutTakenAtGameTimeTeamB() As String
            Get
                Return Me.TimeoutTakenAtGameTimeTeamBField
            End Get
            Set
                ' Nothing to any string, or any string to Nothing, always counts as a change,
                ' because ReferenceEquals returns True for two Nothing values only.
                If (Object.ReferenceEquals(Me.TimeoutTakenAtGameTimeTeamBField, value) <> True) Then
                    Me.TimeoutTakenAtGameTimeTeamBField = value
                    Me.RaisePropertyChanged("TimeoutTakenAtGameTimeTeamB")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property divisionID() As Integer
            Get
                Return Me.divisionIDField
            End Get
            Set
                If (Me.divisionIDField.Equals(value) <> True) Then
                    Me.divisionIDField = value
                    Me.RaisePropertyChanged("divisionID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property divisionIDTeamA() As Integer
            Get
                Return Me.divisionIDTeamAField
            End Get
            Set
                If (Me.divisionIDTeamAField.Equals(value) <> True) Then
                    Me.divisionIDTeamAField = value
                    Me.RaisePropertyChanged("divisionIDTeamA")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property divisionIDTeamB() As Integer
            Get
                Return Me.divisionIDTeamBField
            End Get
            Set
                If (Me.divisionIDTeamBField.Equals(value) <> True) Then
                    Me.divisionIDTeamBField = value
                    Me.RaisePropertyChanged("divisionIDTeamB")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property divisionName() As String
            Get
                Return Me.divisionNameField
            End Get
            Set
                ' Identical string literals compiled into one assembly share a single interned
                ' instance. Assigning the same literal twice raises an event only the first time,
                ' while a string built at run time with the same text raises again.
                If (Object.ReferenceEquals(Me.divisionNameField, value) <> True) Then
                    Me.divisionNameField = value
                    Me.RaisePropertyChanged("divisionName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property encounterID() As Integer
            Get
                Return Me.encounterIDField
            End Get
            Set
                If (Me.encounterIDField.Equals(value) <> True) Then
                    Me.encounterIDField = value
                    Me.RaisePropertyChanged("encounterID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property encounterName() As String
            Get
                Return Me.encounterNameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.encounterNameField, value) <> True) Then
                    Me.encounterNameField = value
                    Me.RaisePropertyChanged("encounterName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gameDate() As Date
            Get
                ' Returns a copy of the Date, Kind included. A value that was never assigned comes
                ' back as Date.MinValue with Kind Unspecified.
                Return Me.gameDateField
            End Get
            Set
                ' Date.Equals compares ticks only and ignores Kind. Assigning a value with the
                ' same ticks but a different Kind, for example Utc over Local, is treated as no
                ' change: the field keeps its old Kind and no event is raised. The other Date
                ' properties behave the same way.
                If (Me.gameDateField.Equals(value) <> True) Then
                    Me.gameDateField = value
                    Me.RaisePropertyChanged("gameDate")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gameEndedAtLocalTime() As Date
            Get
                Return Me.gameEndedAtLocalTimeField
            End Get
            Set
                ' Assigning Date.MinValue to clear an end time raises an event only if a different
                ' time was stored. On a new or never-set object the field already holds
                ' Date.MinValue, so nothing fires.
                If (Me.gameEndedAtLocalTimeField.Equals(value) <> True) Then
                    Me.gameEndedAtLocalTimeField = value
                    Me.RaisePropertyChanged("gameEndedAtLocalTime")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gameEndedInPhase() As Integer
            Get
                Return Me.gameEndedInPhaseField
            End Get
            Set
                If (Me.gameEndedInPhaseField.Equals(value) <> True) Then
                    Me.gameEndedInPhaseField = value
                    Me.RaisePropertyChanged("gameEndedInPhase")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gameName() As String
            Get
                Return Me.gameNameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.gameNameField, value) <> True) Then
                    Me.gameNameField = value
                    Me.RaisePropertyChanged("gameName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gameStartedAtLocalTime() As Date
            Get
                Return Me.gameStartedAtLocalTimeField
            End Get
            Set
                ' The comparison goes down to the tick. Changing only the seconds, or even a
                ' single tick, counts as a change and raises the event.
                If (Me.gameStartedAtLocalTimeField.Equals(value) <> True) Then
                    Me.gameStartedAtLocalTimeField = value
                    Me.RaisePropertyChanged("gameStartedAtLocalTime")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gameStatus() As Integer
            Get
                Return Me.gameStatusField
            End Get
            Set
                ' Only the Integer status is compared and announced here. A listener that watches
                ' gameStatusAsText alone hears nothing when only this property is assigned.
                If (Me.gameStatusField.Equals(value) <> True) Then
                    Me.gameStatusField = value
                    Me.RaisePropertyChanged("gameStatus")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gameStatusAsText() As String
            Get
                Return Me.gameStatusAsTextField
            End Get
            Set
                If (Object.ReferenceEquals(Me.gameStatusAsTextField, value) <> True) Then
                    Me.gameStatusAsTextField = value
                    Me.RaisePropertyChanged("gameStatusAsText")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gameday() As Integer
            Get
                Return Me.gamedayField
            End Get
            Set
                If (Me.gamedayField.Equals(value) <> True) Then
                    Me.gamedayField = value
                    Me.RaisePropertyChanged("gameday")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gameid() As Integer
            Get
                Return Me.gameidField
            End Get
            Set
                If (Me.gameidField.Equals(value) <> True) Then
                    Me.gameidField = value
                    Me.RaisePropertyChanged("gameid")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalsA() As Integer
            Get
                Return Me.goalsAField
            End Get
            Set
                ' Adding a goal means reading goalsA, adding one and assigning the result back.
                ' Going from 2 to 3 raises one goalsA event, and assigning 3 again afterwards
                ' raises nothing.
                If (Me.goalsAField.Equals(value) <> True) Then
                    Me.goalsAField = value
                    Me.RaisePropertyChanged("goalsA")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalsB() As Integer
            Get
                Return Me.goalsBField
            End Get
            Set
                If (Me.goalsBField.Equals(value) <> True) Then
                    Me.goalsBField = value
                    Me.RaisePropertyChanged("goalsB")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property isForfeit() As Boolean
            Get
                Return Me.isForfeitField
            End Get
            Set
                ' Boolean.Equals compares the values, so only a real flip from False to True, or
                ' back, raises the event. Assigning False to a new object raises nothing.
                If (Me.isForfeitField.Equals(value) <> True) Then
                    Me.isForfeitField = value
                    Me.RaisePropertyChanged("isForfeit")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property isPlayoff() As Boolean
            Get
                Return Me.isPlayoffField
            End Get
            Set
                If (Me.isPlayoffField.Equals(value) <> True) Then
                    Me.isPlayoffField = value
                    Me.RaisePropertyChanged("isPlayoff")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property isPullgame() As Boolean
            Get
                Return Me.isPullgameField
            End Get
            Set
                If (Me.isPullgameField.Equals(value) <> True) Then
                    Me.isPullgameField = value
                    Me.RaisePropertyChanged("isPullgame")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property isSwapped() As Boolean
            Get
                Return Me.isSwappedField
            End Get
            Set
                If (Me.isSwappedField.Equals(value) <> True) Then
                    Me.isSwappedField = value
                    Me.RaisePropertyChanged("isSwapped")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property lastchange() As String
            Get
                Return Me.lastchangeField
            End Get
            Set
                If (Object.ReferenceEquals(Me.lastchangeField, value) <> True) Then
                    Me.lastchangeField = value
                    Me.RaisePropertyChanged("lastchange")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property lengthOfOvertime() As Integer
            Get
                Return Me.lengthOfOvertimeField
            End Get
            Set
                If (Me.lengthOfOvertimeField.Equals(value) <> True) Then
                    Me.lengthOfOvertimeField = value
                    Me.RaisePropertyChanged("lengthOfOvertime")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property lengthOfPeriod() As Integer
            Get
                Return Me.lengthOfPeriodField
            End Get
            Set
                If (Me.lengthOfPeriodField.Equals(value) <> True) Then
                    Me.lengthOfPeriodField = value
                    Me.RaisePropertyChanged("lengthOfPeriod")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property locationID() As Integer
            Get
                Return Me.locationIDField
            End Get
            Set
                ' Changing the location ID announces only locationID. locationName keeps its text
                ' and raises nothing until it is set as well.
                If (Me.locationIDField.Equals(value) <> True) Then
                    Me.locationIDField = value
                    Me.RaisePropertyChanged("locationID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property locationName() As String
            Get
                Return Me.locationNameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.locationNameField, value) <> True) Then
                    Me.locationNameField = value
                    Me.RaisePropertyChanged("locationName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property numberOfOvertimes() As Integer
            Get
                Return Me.numberOfOvertimesField
            End Get
            Set
                ' Zero is both the default and an ordinary value. Assigning 0 to a new object
                ' raises no event, and neither does assigning 0 again after it was already 0.
                If (Me.numberOfOvertimesField.Equals(value) <> True) Then
                    Me.numberOfOvertimesField = value
                    Me.RaisePropertyChanged("numberOfOvertimes")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property numberOfPeriods() As Integer
            Get
                Return Me.numberOfPeriodsField
            End Get
            Set
                If (Me.numberOfPeriodsField.Equals(value) <> True) Then
                    Me.numberOfPeriodsField = value
                    Me.RaisePropertyChanged("numberOfPeriods")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property officialComment() As String
            Get
                Return Me.officialCommentField
            End Get
            Set
                If (Object.ReferenceEquals(Me.officialCommentField, value) <> True) Then
                    Me.officialCommentField = value
                    Me.RaisePropertyChanged("officialComment")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property shotsOnGoalperPeriodByTeamA() As Integer
            Get
                Return Me.shotsOnGoalperPeriodByTeamAField
            End Get
            Set
                If (Me.shotsOnGoalperPeriodByTeamAField.Equals(value) <> True) Then
                    Me.shotsOnGoalperPeriodByTeamAField = value
                    Me.RaisePropertyChanged("shotsOnGoalperPeriodByTeamA")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property shotsOnGoalperPeriodByTeamB() As Integer
            Get
                Return Me.shotsOnGoalperPeriodByTeamBField
            End Get
            Set
                If (Me.shotsOnGoalperPeriodByTeamBField.Equals(value) <> True) Then
                    Me.shotsOnGoalperPeriodByTeamBField = value
                    Me.RaisePropertyChanged("shotsOnGoalperPeriodByTeamB")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property spectators() As Integer
            Get
                Return Me.spectatorsField
            End Get
            Set
                ' A negative count is stored and announced like any other value. Changing from 0
                ' to -1, for example, raises one event.
                If (Me.spectatorsField.Equals(value) <> True) Then
                    Me.spectatorsField = value
                    Me.RaisePropertyChanged("spectators")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property teamAid() As Integer
            Get
                Return Me.teamAidField
            End Get
            Set
                ' Assigning teamAid raises only the teamAid event. teamAseasonalName,
                ' divisionIDTeamA and the other Team A fields keep their values and send nothing.
                If (Me.teamAidField.Equals(value) <> True) Then
                    Me.teamAidField = value
                    Me.RaisePropertyChanged("teamAid")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property teamAseasonalName() As String
            Get
                Return Me.teamAseasonalNameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.teamAseasonalNameField, value) <> True) Then
                    Me.teamAseasonalNameField = value
                    Me.RaisePropertyChanged("teamAseasonalName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property teamBid() As Integer
            Get
                Return Me.teamBidField
            End Get
            Set
                If (Me.teamBidField.Equals(value) <> True) Then
                    Me.teamBidField = value
                    Me.RaisePropertyChanged("teamBid")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property teamBseasonalName() As String
            Get
                Return Me.teamBseasonalNameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.teamBseasonalNameField, value) <> True) Then
                    Me.teamBseasonalNameField = value
                    Me.RaisePropertyChanged("teamBseasonalName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property timeOnPowerplayAverageTeamA() As Integer
            Get
                Return Me.timeOnPowerplayAverageTeamAField
            End Get
            Set
                If (Me.timeOnPowerplayAverageTeamAField.Equals(value) <> True) Then
                    Me.timeOnPowerplayAverageTeamAField = value
                    Me.RaisePropertyChanged("timeOnPowerplayAverageTeamA")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property timeOnPowerplayAverageTeamB() As Integer
            Get
                Return Me.timeOnPowerplayAverageTeamBField
            End Get
            Set
                If (Me.timeOnPowerplayAverageTeamBField.Equals(value) <> True) Then
                    Me.timeOnPowerplayAverageTeamBField = value
                    Me.RaisePropertyChanged("timeOnPowerplayAverageTeamB")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property timeOnPowerplayTotalTeamA() As Integer
            Get
                Return Me.timeOnPowerplayTotalTeamAField
            End Get
            Set
                If (Me.timeOnPowerplayTotalTeamAField.Equals(value) <> True) Then
                    Me.timeOnPowerplayTotalTeamAField = value
                    Me.RaisePropertyChanged("timeOnPowerplayTotalTeamA")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property timeOnPowerplayTotalTeamB() As Integer
            Get
                Return Me.timeOnPowerplayTotalTeamBField
            End Get
            Set
                If (Me.timeOnPowerplayTotalTeamBField.Equals(value) <> True) Then
                    Me.timeOnPowerplayTotalTeamBField = value
                    Me.RaisePropertyChanged("timeOnPowerplayTotalTeamB")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property timeShorthandedAverageTeamA() As Integer
            Get
                Return Me.timeShorthandedAverageTeamAField
            End Get
            Set
                If (Me.timeShorthandedAverageTeamAField.Equals(value) <> True) Then
                    Me.timeShorthandedAverageTeamAField = value
                    Me.RaisePropertyChanged("timeShorthandedAverageTeamA")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property timeShorthandedAverageTeamB() As Integer
            Get
                Return Me.timeShorthandedAverageTeamBField
            End Get
            Set
                If (Me.timeShorthandedAverageTeamBField.Equals(value) <> True) Then
                    Me.timeShorthandedAverageTeamBField = value
                    Me.RaisePropertyChanged("timeShorthandedAverageTeamB")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property timeShorthandedTotalTeamA() As Integer
            Get
                Return Me.timeShorthandedTotalTeamAField
            End Get
            Set
                ' An event here names only timeShorthandedTotalTeamA. A listener that shows the
                ' matching average gets no separate notice, because that property is not assigned.
                If (Me.timeShorthandedTotalTeamAField.Equals(value) <> True) Then
                    Me.timeShorthandedTotalTeamAField = value
                    Me.RaisePropertyChanged("timeShorthandedTotalTeamA")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property timeShorthandedTotalTeamB() As Integer
            Get
                Return Me.timeShorthandedTotalTeamBField
            End Get
            Set
                If (Me.timeShorthandedTotalTeamBField.Equals(value) <> True) Then
                    Me.timeShorthandedTotalTeamBField = value
                    Me.RaisePropertyChanged("timeShorthandedTotalTeamB")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property timeTeamALeading() As Integer
            Get
                Return Me.timeTeamALeadingField
            End Get
            Set
                If (Me.timeTeamALeadingField.Equals(value) <> True) Then
                    Me.timeTeamALeadingField = value
                    Me.RaisePropertyChanged("timeTeamALeading")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property timeTeamATrailing() As Integer
            Get
                Return Me.timeTeamATrailingField
            End Get
            Set
                ' A value stored here is not reflected in timeTeamBLeading. A listener that shows
                ' both must handle two separate events, one for each assignment.
                If (Me.timeTeamATrailingField.Equals(value) <> True) Then
                    Me.timeTeamATrailingField = value
                    Me.RaisePropertyChanged("timeTeamATrailing")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property timeTeamBLeading() As Integer
            Get
                Return Me.timeTeamBLeadingField
            End Get
            Set
                If (Me.timeTeamBLeadingField.Equals(value) <> True) Then
                    Me.timeTeamBLeadingField = value
                    Me.RaisePropertyChanged("timeTeamBLeading")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property timeTeamBTrailing() As Integer
            Get
                Return Me.timeTeamBTrailingField
            End Get
            Set
                If (Me.timeTeamBTrailingField.Equals(value) <> True) Then
                    Me.timeTeamBTrailingField = value
                    Me.RaisePropertyChanged("timeTeamBTrailing")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property timeTied() As Integer
            Get
                Return Me.timeTiedField
            End Get
            Set
                ' Each setter, this one included, names only its own property. Code that updates
                ' several fields in a row causes one event per field that actually changed:
                ' assigning new values to goalsA, goalsB and timeTied raises three events, in that
                ' order.
                If (Me.timeTiedField.Equals(value) <> True) Then
                    Me.timeTiedField = value
                    ' RaisePropertyChanged is Protected, so only this class and its subclasses can
                    ' announce this property without assigning it. Outside code triggers the event
                    ' only through the setter.
                    Me.RaisePropertyChanged("timeTied")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Handlers are kept by this instance. Every changed setter raises this event with Me as
        ''' sender and the property name as the argument.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' The argument must match the public property name exactly, because listeners such as
        ''' bindings match on that text. The compiler does not check these literals, so renaming a
        ''' property means updating its string by hand. Being Protected, it lets a derived class
        ''' announce changes of its own.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when no handler is attached, so no null check is needed.
            ' Handlers run synchronously on the thread that called the setter, after the field has
            ' been assigned. If a handler throws, the exception leaves the setter, but the new
            ' value stays stored.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
