Option Strict On
Option Explicit On


Namespace localWS
    
    <System.Runtime.Serialization.DataContractAttribute(Name:="clsSingleGame", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")>  _
    Partial Public Class clsSingleGame
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' One game record as exchanged with the league web service. The data contract name and
        ''' namespace on this class must match what the service sends, or DataContractSerializer no
        ''' longer recognises the incoming element. Partial, so other files can add members to this
        ''' type without editing this one. DebuggerStepThrough makes step-into in the debugger skip
        ''' all of these accessors.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField on every backing field lets serialization driven by SerializableAttribute
        ''' read a stream that lacks the field. The field then keeps its default (0, Nothing, False
        ''' or Date.MinValue) instead of the read throwing. A field added later needs the same
        ''' attribute.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GTGplayerIDTeamAField As Integer
        
        ''' <summary>
        ''' GTGplayerIDTeamBField and GTGplayerIDTeamAField are linked by name only. Each is read
        ''' and written on its own, and a field missing from the stream keeps 0, which looks the
        ''' same as a 0 that was actually sent.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GTGplayerIDTeamBField As Integer
        
        ''' <summary>
        ''' Formatters driven by SerializableAttribute store this value under the field name.
        ''' Renaming GWGplayerIDField changes that stored name, so an older stream still loads
        ''' without error, but because of OptionalField this field quietly stays 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GWGplayerIDField As Integer
        
        ''' <summary>
        ''' Success and opportunity counts are stored independently, and nothing here checks that
        ''' success is at most opportunities. A rate built from them must handle zero opportunities.
        ''' Example: 2 / 5 gives 0.4, but with 0 opportunities VB's / gives NaN and \ throws
        ''' DivideByZeroException. The powerplay pairs below follow the same rule.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PenaltykillOpportunitiesTeamAField As Integer
        
        ''' <summary>
        ''' DataContractSerializer never reads these backing fields. The class carries
        ''' DataContractAttribute, so only the DataMember properties below take part in the message,
        ''' and OptionalField matters only to the field-based formatters.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PenaltykillOpportunitiesTeamBField As Integer
        
        ''' <summary>
        ''' Only the code that reads PenaltykillSuccessTeamAField relates it to
        ''' PenaltykillOpportunitiesTeamAField. Example: 3 successes in 4 opportunities gives 3 / 4
        ''' = 0.75, because VB's / returns Double even for two Integers.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PenaltykillSuccessTeamAField As Integer
        
        ''' <summary>
        ''' Nothing here checks one team's penalty-kill counts against the other team's powerplay
        ''' counts. PenaltykillSuccessTeamBField and PowerplaySuccessTeamAField are stored apart and
        ''' can hold any pair of values.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PenaltykillSuccessTeamBField As Integer
        
        ''' <summary>
        ''' Integer fields also accept negative numbers, and this class rejects none. A rate
        ''' computed from a negative count can therefore fall outside 0 to 1.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PowerplayOpportunitiesTeamAField As Integer
        
        ''' <summary>
        ''' Like every Integer field here, this starts at 0 on a new instance. An object built in
        ''' code and sent before it is filled carries 0 for every count it was not given.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PowerplayOpportunitiesTeamBField As Integer
        
        ''' <summary>
        ''' Worked percentage from this and PowerplayOpportunitiesTeamA: 1 of 4 gives 1 / 4 * 100 =
        ''' 25.0. The integer form 1 \ 4 * 100 gives 0, because \ truncates to 0 before the
        ''' multiplication.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PowerplaySuccessTeamAField As Integer
        
        ''' <summary>
        ''' Team A and team B values always sit in separate named fields, never in an array or
        ''' collection. Code that treats both teams the same way has to name each member explicitly.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PowerplaySuccessTeamBField As Integer
        
        ''' <summary>
        ''' TimeoutTakenAtGameTimeTeamAField is held as a String, not as a number or Date, so
        ''' nothing here parses or checks its text. When the member is absent it stays Nothing, so
        ''' test for Nothing before calling string methods on it.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TimeoutTakenAtGameTimeTeamAField As String
        
        ''' <summary>
        ''' Nothing and an empty string are different states here. A missing element leaves Nothing.
        ''' An element marked xsi:nil reads as Nothing, and an empty element reads as an empty
        ''' string.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TimeoutTakenAtGameTimeTeamBField As String
        
        ''' <summary>
        ''' From here the member names start with a lowercase letter. With no Order set,
        ''' DataContractSerializer writes and expects members in ordinal name order, where every
        ''' uppercase letter sorts before every lowercase one. That puts GTGplayerIDTeamA and
        ''' TimeoutTakenAtGameTimeTeamB ahead of divisionID. The wire order comes from the names,
        ''' not from this layout, and a member arriving out of that order is not assigned.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private divisionIDField As Integer
        
        ''' <summary>
        ''' divisionIDTeamAField and divisionIDTeamBField are stored apart from divisionIDField.
        ''' Nothing here requires any of the three to equal another, so they can hold three
        ''' different numbers.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private divisionIDTeamAField As Integer
        
        ''' <summary>
        ''' As with the other ID fields, 0 is both the default and a possible real value. A test
        ''' such as divisionIDTeamB = 0 cannot tell an absent member from one sent as 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private divisionIDTeamBField As Integer
        
        ''' <summary>
        ''' divisionNameField sits next to divisionIDField, but nothing looks one up from the other.
        ''' Changing divisionID leaves divisionName as it was, and changing the name leaves the ID
        ''' alone.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private divisionNameField As String
        
        ''' <summary>
        ''' encounterIDField and encounterNameField pair an ID and a name in the same way. They are
        ''' set independently, and nothing here keeps them consistent.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private encounterIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private encounterNameField As String
        
        ''' <summary>
        ''' Date is a value type, so a gameDate left out of the message reads as Date.MinValue
        ''' rather than Nothing; the same holds for the start and end times below.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gameDateField As Date
        
        ''' <summary>
        ''' gameEndedAtLocalTimeField stays Date.MinValue until a value arrives.
        ''' gameEndedAtLocalTime - gameStartedAtLocalTime then gives a large negative TimeSpan
        ''' rather than an error, so a caller must test for Date.MinValue before subtracting.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gameEndedAtLocalTimeField As Date
        
        ''' <summary>
        ''' gameEndedInPhase and gameEndedInPhaseSTR are separate members. No setter here updates
        ''' the other, so the two can disagree if only one is assigned.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gameEndedInPhaseField As Integer
        
        ''' <summary>
        ''' gameEndedInPhaseSTRField can be Nothing while gameEndedInPhaseField holds a number, or
        ''' the text can be set while the number stays 0. Each arrives as its own member.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gameEndedInPhaseSTRField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gameNameField As String
        
        ''' <summary>
        ''' The Kind of a Date read from the message follows its text. A value ending in Z reads as
        ''' Utc, one with an offset is converted to Local, and one with neither reads as
        ''' Unspecified. Nothing here adjusts the Kind afterwards.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gameStartedAtLocalTimeField As Date
        
        ''' <summary>
        ''' gameStatus and gameStatusAsText are likewise set independently; changing the number does
        ''' not change the text.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gameStatusField As Integer
        
        ''' <summary>
        ''' Nothing in this class maps gameStatus numbers to gameStatusAsText. The text holds only
        ''' what the service or a caller assigned.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gameStatusAsTextField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gamedayField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gameidField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsAField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsBField As Integer
        
        ''' <summary>
        ''' Boolean fields default to False. A flag missing from the message therefore reads the
        ''' same as one sent as False.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private isForfeitField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private isPlayoffField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private isPullgameField As Boolean
        
        ''' <summary>
        ''' isSwappedField only stores the flag. Nothing here exchanges the team A and team B
        ''' members when it is True, so teamAid, goalsA and the rest keep the values exactly as they
        ''' arrived.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private isSwappedField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lastOnlineScoringActionField As String
        
        ''' <summary>
        ''' lastchangeField is held as a String rather than a Date, and nothing parses it. Comparing
        ''' two values with = or &lt; compares their characters, not points in time.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lastchangeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lengthOfOvertimeField As Integer
        
        ''' <summary>
        ''' lengthOfPeriodField and numberOfPeriodsField are never combined here. A caller computing
        ''' 20 * 3 gets 60 in whatever unit the service uses, and VB's checked Integer arithmetic
        ''' throws OverflowException only if a product passes Integer.MaxValue.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lengthOfPeriodField As Integer
        
        ''' <summary>
        ''' liveTimeMMSSField is plain text. Nothing here splits it into minutes and seconds or
        ''' checks that it has any particular layout, and it may be Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private liveTimeMMSSField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private locationIDField As Integer
        
        ''' <summary>
        ''' locationNameField and locationIDField are set independently. Assigning a new locationID
        ''' leaves the old locationName in place.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private locationNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private numberOfOvertimesField As Integer
        
        ''' <summary>
        ''' numberOfPeriodsField is not limited to the fixed shot slots. With a value of 5 there is
        ''' still no slot for period 5, and shots for it have nowhere to go in this class.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private numberOfPeriodsField As Integer
        
        ''' <summary>
        ''' officialCommentField is free text with no length limit or format check. It may be
        ''' Nothing when the service leaves it out.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private officialCommentField As String
        
        ''' <summary>
        ''' Fixed slots for periods 1 to 4 and one overtime. Nothing checks them against
        ''' numberOfPeriods or numberOfOvertimes, so a slot the service does not fill stays 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private shotsOnGoalperPeriod1ByTeamAField As Integer
        
        ''' <summary>
        ''' A team's total shots come from adding its five slots. Example: 10 + 8 + 12 + 0 + 3 = 33.
        ''' Adding unused slots is harmless because they hold 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private shotsOnGoalperPeriod1ByTeamBField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private shotsOnGoalperPeriod2ByTeamAField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private shotsOnGoalperPeriod2ByTeamBField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private shotsOnGoalperPeriod3ByTeamAField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private shotsOnGoalperPeriod3ByTeamBField As Integer
        
        ''' <summary>
        ''' The period 4 slots exist whatever numberOfPeriods says. A three-period game leaves both
        ''' of them at 0 unless the service sends something else.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private shotsOnGoalperPeriod4ByTeamAField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private shotsOnGoalperPeriod4ByTeamBField As Integer
        
        ''' <summary>
        ''' The OVT slot is a single value per team. With numberOfOvertimes above 1, any split by
        ''' overtime has to come from elsewhere, since only this one sum is stored.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private shotsOnGoalperPeriodOVTByTeamAField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private shotsOnGoalperPeriodOVTByTeamBField As Integer
        
        ''' <summary>
        ''' spectatorsField has no range check. A negative number or 0 is stored as given, and 0 is
        ''' also what an absent member leaves.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private spectatorsField As Integer
        
        ''' <summary>
        ''' Nothing here prevents teamAidField and teamBidField from holding the same number. Both
        ''' are ordinary Integers set independently.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private teamAidField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private teamAseasonalLongNameField As String
        
        ''' <summary>
        ''' teamAseasonalShortNameField is not derived from the long name. Nothing truncates or
        ''' abbreviates it, so the short name can be Nothing while the long one is set.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private teamAseasonalShortNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private teamBidField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private teamBseasonalLongNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private teamBseasonalShortNameField As String
        
        ''' <summary>
        ''' Average and total are separate members; nothing here derives one from the other. As
        ''' Integer they hold no fraction.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private timeOnPowerplayAverageTeamAField As Integer
        
        ''' <summary>
        ''' Average and total are both whole numbers. If a caller derives an average of 7 over 2 as
        ''' CInt(7 / 2), it gets 4, because CInt rounds 3.5 to the even neighbour 4; 7 \ 2 gives 3.
        ''' Option Strict makes either conversion explicit.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private timeOnPowerplayAverageTeamBField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private timeOnPowerplayTotalTeamAField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private timeOnPowerplayTotalTeamBField As Integer
        
        ''' <summary>
        ''' timeShorthandedAverageTeamAField is stored next to timeOnPowerplayAverageTeamBField, but
        ''' nothing checks that one team's shorthanded time matches the other team's powerplay time.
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
        ''' Nothing here keeps timeTeamALeading equal to timeTeamBTrailing, or makes leading,
        ''' trailing and tied add up to the game length. Each holds only what was assigned.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private timeTeamALeadingField As Integer
        
        ''' <summary>
        ''' timeTeamATrailingField is not computed from timeTeamBLeadingField. Each value stays
        ''' exactly as the service or a caller set it.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private timeTeamATrailingField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private timeTeamBLeadingField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private timeTeamBTrailingField As Integer
        
        ''' <summary>
        ''' timeTiedField adds nothing to the other time fields. A caller that wants leading plus
        ''' trailing plus tied must add the three itself, for example 1200 + 900 + 1500 = 3600 in
        ''' the service's unit.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private timeTiedField As Integer
        
        ''' <summary>
        ''' Required by IExtensibleDataObject. DataContractSerializer stores unknown members here on
        ''' read and writes them back on write, so replacing or clearing this drops them from the
        ''' next message. Browsable(False) hides it from property grids and designer binding lists.
        ''' </summary>
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                ' The getter returns the stored object itself. On a new instance it is Nothing
                ' until a read fills it, and writing with Nothing adds no extra members.
                Return Me.extensionDataField
            End Get
            Set
                ' Unlike the data members, this setter neither compares with the old value nor
                ' raises PropertyChanged. Replacing the extension data sends no change notice to a
                ' binding.
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' DataMember gives no Name, so the property name is the member name on the wire. Renaming
        ''' this or any other DataMember property stops it matching the service's element, and the
        ''' value then stays at its default. No member is IsRequired, so an absent element is not an
        ''' error. The serializer assigns through these setters while reading, so PropertyChanged
        ''' can fire then too.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property GTGplayerIDTeamA() As Integer
            Get
                Return Me.GTGplayerIDTeamAField
            End Get
            Set
                ' Equals on a value type compares the value. Assigning the current value therefore
                ' neither stores nor notifies, so a binding that writes back what it read does not
                ' cause a second event. The field is assigned before the event is raised, so a
                ' handler that reads the property sees the new value.
                If (Me.GTGplayerIDTeamAField.Equals(value) <> true) Then
                    Me.GTGplayerIDTeamAField = value
                    Me.RaisePropertyChanged("GTGplayerIDTeamA")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The member name is GTGplayerIDTeamB exactly, including case. XML element names are
        ''' case-sensitive, so an element spelled any other way does not fill this property.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property GTGplayerIDTeamB() As Integer
            Get
                Return Me.GTGplayerIDTeamBField
            End Get
            Set
                If (Me.GTGplayerIDTeamBField.Equals(value) <> true) Then
                    Me.GTGplayerIDTeamBField = value
                    Me.RaisePropertyChanged("GTGplayerIDTeamB")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Worked case of the setter pattern: with GWGplayerID at 0, assigning 17 stores 17 and
        ''' raises one event named GWGplayerID. Assigning 17 again finds Equals true and does
        ''' nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property GWGplayerID() As Integer
            Get
                Return Me.GWGplayerIDField
            End Get
            Set
                If (Me.GWGplayerIDField.Equals(value) <> true) Then
                    Me.GWGplayerIDField = value
                    Me.RaisePropertyChanged("GWGplayerID")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Name order puts PenaltykillOpportunitiesTeamA before PenaltykillSuccessTeamA, since O
        ''' sorts before S. Both come before PowerplayOpportunitiesTeamA, since e sorts before o in
        ''' the second letter.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PenaltykillOpportunitiesTeamA() As Integer
            Get
                Return Me.PenaltykillOpportunitiesTeamAField
            End Get
            Set
                If (Me.PenaltykillOpportunitiesTeamAField.Equals(value) <> true) Then
                    Me.PenaltykillOpportunitiesTeamAField = value
                    ' This literal is separate from the property name. Renaming the property with
                    ' an edit that skips strings leaves the event announcing the old name.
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
                If (Me.PenaltykillOpportunitiesTeamBField.Equals(value) <> true) Then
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
                ' The setter takes any Integer, including values larger than
                ' PenaltykillOpportunitiesTeamA. The success-and-opportunity rule above is only
                ' held if callers hold it.
                If (Me.PenaltykillSuccessTeamAField.Equals(value) <> true) Then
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
                If (Me.PenaltykillSuccessTeamBField.Equals(value) <> true) Then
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
                ' The check compares the new value with the stored one only. Going from 4 to 5
                ' raises PowerplayOpportunitiesTeamA once, and a rate bound to it is not notified
                ' unless that rate is itself a property that raises its own event.
                If (Me.PowerplayOpportunitiesTeamAField.Equals(value) <> true) Then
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
                If (Me.PowerplayOpportunitiesTeamBField.Equals(value) <> true) Then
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
                ' A number that does not fit Integer, such as one beyond 2147483647 in the
                ' message, makes the read throw rather than wrap. The rest of the object is then
                ' not delivered either.
                If (Me.PowerplaySuccessTeamAField.Equals(value) <> true) Then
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
                If (Me.PowerplaySuccessTeamBField.Equals(value) <> true) Then
                    Me.PowerplaySuccessTeamBField = value
                    Me.RaisePropertyChanged("PowerplaySuccessTeamB")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Under ordinal sorting only TimeoutTakenAtGameTimeTeamB follows this member among the
        ''' names that start with an uppercase letter.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TimeoutTakenAtGameTimeTeamA() As String
            Get
                Return Me.TimeoutTakenAtGameTimeTeamAField
            End Get
            Set
                ' String members compare by reference, not by content. A different string instance
                ' with the same text still raises PropertyChanged, while the very same instance
                ' does not. Nothing to Nothing raises nothing, but Nothing to an empty string and
                ' back raises an event each time. All the String setters below follow this rule.
                If (Object.ReferenceEquals(Me.TimeoutTakenAtGameTimeTeamAField, value) <> true) Then
                    ' A newly built string with unchanged text replaces the field and raises the
                    ' event again. Handlers therefore have to tolerate repeated notices for the
                    ' same text.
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
                If (Object.ReferenceEquals(Me.TimeoutTakenAtGameTimeTeamBField, value) <> true) Then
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
                If (Me.divisionIDField.Equals(value) <> true) Then
                    Me.divisionIDField = value
                    ' Example: with divisionID at 3, assigning 3 does nothing, and assigning 4
                    ' stores 4 and raises divisionID. divisionIDTeamA and divisionIDTeamB stay
                    ' unchanged either way.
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
                If (Me.divisionIDTeamAField.Equals(value) <> true) Then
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
                If (Me.divisionIDTeamBField.Equals(value) <> true) Then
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
                ' String literals with the same text are interned into one instance. Assigning the
                ' same literal twice therefore passes ReferenceEquals and raises the event only
                ' the first time.
                If (Object.ReferenceEquals(Me.divisionNameField, value) <> true) Then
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
                If (Me.encounterIDField.Equals(value) <> true) Then
                    ' encounterID changes on its own. encounterName does not follow it, and bound
                    ' controls showing the name keep the old text.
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
                If (Object.ReferenceEquals(Me.encounterNameField, value) <> true) Then
                    Me.encounterNameField = value
                    Me.RaisePropertyChanged("encounterName")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' gameDate is a full Date that includes a time of day, and nothing here strips the time.
        ''' Comparing two gameDate values with = also compares their times, so compare .Date on both
        ''' to match days only.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gameDate() As Date
            Get
                Return Me.gameDateField
            End Get
            Set
                ' Date.Equals compares ticks only and ignores Kind. A value with the same ticks
                ' but a different Kind counts as unchanged: it is not stored, and the old Kind
                ' stays. Example: with an Unspecified value stored, assigning the same moment
                ' marked Utc leaves the Kind Unspecified and raises no event.
                If (Me.gameDateField.Equals(value) <> true) Then
                    ' The field is replaced only when the ticks differ. The new Kind is stored
                    ' only in that case.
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
                ' Same Kind rule as gameDate: a value with equal ticks but another Kind is neither
                ' stored nor announced.
                If (Me.gameEndedAtLocalTimeField.Equals(value) <> true) Then
                    Me.gameEndedAtLocalTimeField = value
                    Me.RaisePropertyChanged("gameEndedAtLocalTime")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' gameEndedInPhase is an Integer whose values this class neither checks nor names. Any
        ''' mapping to meaning lives with the service or the caller.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gameEndedInPhase() As Integer
            Get
                Return Me.gameEndedInPhaseField
            End Get
            Set
                If (Me.gameEndedInPhaseField.Equals(value) <> true) Then
                    Me.gameEndedInPhaseField = value
                    Me.RaisePropertyChanged("gameEndedInPhase")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Ordinal order places gameEndedInPhaseSTR directly after gameEndedInPhase, because the
        ''' shorter prefix sorts first. gameName follows them, since E sorts before N.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gameEndedInPhaseSTR() As String
            Get
                Return Me.gameEndedInPhaseSTRField
            End Get
            Set
                If (Object.ReferenceEquals(Me.gameEndedInPhaseSTRField, value) <> true) Then
                    Me.gameEndedInPhaseSTRField = value
                    Me.RaisePropertyChanged("gameEndedInPhaseSTR")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gameName() As String
            Get
                Return Me.gameNameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.gameNameField, value) <> true) Then
                    Me.gameNameField = value
                    Me.RaisePropertyChanged("gameName")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' gameStartedAtLocalTime sorts before gameStatus on the wire. After the shared "gameSta",
        ''' r sorts before t.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gameStartedAtLocalTime() As Date
            Get
                Return Me.gameStartedAtLocalTimeField
            End Get
            Set
                ' Same Kind rule as gameDate applies here.
                If (Me.gameStartedAtLocalTimeField.Equals(value) <> true) Then
                    Me.gameStartedAtLocalTimeField = value
                    Me.RaisePropertyChanged("gameStartedAtLocalTime")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' gameStatus is a bare Integer. No value is rejected here, and raising gameStatus does not
        ''' also raise gameStatusAsText.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gameStatus() As Integer
            Get
                Return Me.gameStatusField
            End Get
            Set
                If (Me.gameStatusField.Equals(value) <> true) Then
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
                If (Object.ReferenceEquals(Me.gameStatusAsTextField, value) <> true) Then
                    Me.gameStatusAsTextField = value
                    Me.RaisePropertyChanged("gameStatusAsText")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' gameday comes after gameStatusAsText on the wire, because the uppercase S in gameStatus
        ''' sorts before the lowercase d. gameid follows gameday, since d sorts before i.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gameday() As Integer
            Get
                Return Me.gamedayField
            End Get
            Set
                If (Me.gamedayField.Equals(value) <> true) Then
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
                If (Me.gameidField.Equals(value) <> true) Then
                    Me.gameidField = value
                    Me.RaisePropertyChanged("gameid")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' goalsA and goalsB are separate counts with no range check. Nothing here derives a result
        ''' from them: 3 against 2 or 2 against 2 is told apart only by a caller comparing the two.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalsA() As Integer
            Get
                Return Me.goalsAField
            End Get
            Set
                If (Me.goalsAField.Equals(value) <> true) Then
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
                If (Me.goalsBField.Equals(value) <> true) Then
                    Me.goalsBField = value
                    Me.RaisePropertyChanged("goalsB")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' isForfeit does not change goalsA or goalsB. The scores stay as sent whichever value the
        ''' flag holds.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property isForfeit() As Boolean
            Get
                Return Me.isForfeitField
            End Get
            Set
                If (Me.isForfeitField.Equals(value) <> true) Then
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
                If (Me.isPlayoffField.Equals(value) <> true) Then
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
                If (Me.isPullgameField.Equals(value) <> true) Then
                    Me.isPullgameField = value
                    Me.RaisePropertyChanged("isPullgame")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Setting isSwapped raises only its own event. No team member is re-announced, so bound
        ''' controls keep showing team A and team B values as they were.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property isSwapped() As Boolean
            Get
                Return Me.isSwappedField
            End Get
            Set
                If (Me.isSwappedField.Equals(value) <> true) Then
                    Me.isSwappedField = value
                    Me.RaisePropertyChanged("isSwapped")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property lastOnlineScoringAction() As String
            Get
                Return Me.lastOnlineScoringActionField
            End Get
            Set
                If (Object.ReferenceEquals(Me.lastOnlineScoringActionField, value) <> true) Then
                    Me.lastOnlineScoringActionField = value
                    Me.RaisePropertyChanged("lastOnlineScoringAction")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' lastOnlineScoringAction sorts before lastchange on the wire, because the uppercase O
        ''' sorts before the lowercase c.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property lastchange() As String
            Get
                Return Me.lastchangeField
            End Get
            Set
                If (Object.ReferenceEquals(Me.lastchangeField, value) <> true) Then
                    Me.lastchangeField = value
                    Me.RaisePropertyChanged("lastchange")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' lengthOfOvertime precedes lengthOfPeriod in name order, since O sorts before P.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property lengthOfOvertime() As Integer
            Get
                Return Me.lengthOfOvertimeField
            End Get
            Set
                If (Me.lengthOfOvertimeField.Equals(value) <> true) Then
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
                If (Me.lengthOfPeriodField.Equals(value) <> true) Then
                    Me.lengthOfPeriodField = value
                    Me.RaisePropertyChanged("lengthOfPeriod")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The setter stores any text, including Nothing or an empty string. Whatever shows this
        ''' value must handle both.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property liveTimeMMSS() As String
            Get
                Return Me.liveTimeMMSSField
            End Get
            Set
                If (Object.ReferenceEquals(Me.liveTimeMMSSField, value) <> true) Then
                    Me.liveTimeMMSSField = value
                    Me.RaisePropertyChanged("liveTimeMMSS")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property locationID() As Integer
            Get
                Return Me.locationIDField
            End Get
            Set
                If (Me.locationIDField.Equals(value) <> true) Then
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
                If (Object.ReferenceEquals(Me.locationNameField, value) <> true) Then
                    Me.locationNameField = value
                    Me.RaisePropertyChanged("locationName")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' numberOfOvertimes is not linked to the single OVT shot slot. Assigning 2 here changes
        ''' nothing in shotsOnGoalperPeriodOVTByTeamA or shotsOnGoalperPeriodOVTByTeamB.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property numberOfOvertimes() As Integer
            Get
                Return Me.numberOfOvertimesField
            End Get
            Set
                If (Me.numberOfOvertimesField.Equals(value) <> true) Then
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
                If (Me.numberOfPeriodsField.Equals(value) <> true) Then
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
                If (Object.ReferenceEquals(Me.officialCommentField, value) <> true) Then
                    Me.officialCommentField = value
                    Me.RaisePropertyChanged("officialComment")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' In ordinal order the digits 1 to 4 sort before the uppercase O. The OVT shot members
        ''' therefore come after the period 4 members on the wire.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property shotsOnGoalperPeriod1ByTeamA() As Integer
            Get
                Return Me.shotsOnGoalperPeriod1ByTeamAField
            End Get
            Set
                If (Me.shotsOnGoalperPeriod1ByTeamAField.Equals(value) <> true) Then
                    Me.shotsOnGoalperPeriod1ByTeamAField = value
                    Me.RaisePropertyChanged("shotsOnGoalperPeriod1ByTeamA")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property shotsOnGoalperPeriod1ByTeamB() As Integer
            Get
                Return Me.shotsOnGoalperPeriod1ByTeamBField
            End Get
            Set
                If (Me.shotsOnGoalperPeriod1ByTeamBField.Equals(value) <> true) Then
                    Me.shotsOnGoalperPeriod1ByTeamBField = value
                    Me.RaisePropertyChanged("shotsOnGoalperPeriod1ByTeamB")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property shotsOnGoalperPeriod2ByTeamA() As Integer
            Get
                Return Me.shotsOnGoalperPeriod2ByTeamAField
            End Get
            Set
                If (Me.shotsOnGoalperPeriod2ByTeamAField.Equals(value) <> true) Then
                    Me.shotsOnGoalperPeriod2ByTeamAField = value
                    Me.RaisePropertyChanged("shotsOnGoalperPeriod2ByTeamA")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property shotsOnGoalperPeriod2ByTeamB() As Integer
            Get
                Return Me.shotsOnGoalperPeriod2ByTeamBField
            End Get
            Set
                If (Me.shotsOnGoalperPeriod2ByTeamBField.Equals(value) <> true) Then
                    Me.shotsOnGoalperPeriod2ByTeamBField = value
                    Me.RaisePropertyChanged("shotsOnGoalperPeriod2ByTeamB")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property shotsOnGoalperPeriod3ByTeamA() As Integer
            Get
                Return Me.shotsOnGoalperPeriod3ByTeamAField
            End Get
            Set
                If (Me.shotsOnGoalperPeriod3ByTeamAField.Equals(value) <> true) Then
                    Me.shotsOnGoalperPeriod3ByTeamAField = value
                    Me.RaisePropertyChanged("shotsOnGoalperPeriod3ByTeamA")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property shotsOnGoalperPeriod3ByTeamB() As Integer
            Get
                Return Me.shotsOnGoalperPeriod3ByTeamBField
            End Get
            Set
                If (Me.shotsOnGoalperPeriod3ByTeamBField.Equals(value) <> true) Then
                    Me.shotsOnGoalperPeriod3ByTeamBField = value
                    Me.RaisePropertyChanged("shotsOnGoalperPeriod3ByTeamB")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property shotsOnGoalperPeriod4ByTeamA() As Integer
            Get
                Return Me.shotsOnGoalperPeriod4ByTeamAField
            End Get
            Set
                If (Me.shotsOnGoalperPeriod4ByTeamAField.Equals(value) <> true) Then
                    Me.shotsOnGoalperPeriod4ByTeamAField = value
                    Me.RaisePropertyChanged("shotsOnGoalperPeriod4ByTeamA")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property shotsOnGoalperPeriod4ByTeamB() As Integer
            Get
                Return Me.shotsOnGoalperPeriod4ByTeamBField
            End Get
            Set
                If (Me.shotsOnGoalperPeriod4ByTeamBField.Equals(value) <> true) Then
                    Me.shotsOnGoalperPeriod4ByTeamBField = value
                    Me.RaisePropertyChanged("shotsOnGoalperPeriod4ByTeamB")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property shotsOnGoalperPeriodOVTByTeamA() As Integer
            Get
                Return Me.shotsOnGoalperPeriodOVTByTeamAField
            End Get
            Set
                If (Me.shotsOnGoalperPeriodOVTByTeamAField.Equals(value) <> true) Then
                    Me.shotsOnGoalperPeriodOVTByTeamAField = value
                    Me.RaisePropertyChanged("shotsOnGoalperPeriodOVTByTeamA")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property shotsOnGoalperPeriodOVTByTeamB() As Integer
            Get
                Return Me.shotsOnGoalperPeriodOVTByTeamBField
            End Get
            Set
                If (Me.shotsOnGoalperPeriodOVTByTeamBField.Equals(value) <> true) Then
                    Me.shotsOnGoalperPeriodOVTByTeamBField = value
                    Me.RaisePropertyChanged("shotsOnGoalperPeriodOVTByTeamB")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Assigning a negative number of spectators is accepted, stored and announced like any
        ''' other change.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property spectators() As Integer
            Get
                Return Me.spectatorsField
            End Get
            Set
                If (Me.spectatorsField.Equals(value) <> true) Then
                    Me.spectatorsField = value
                    Me.RaisePropertyChanged("spectators")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' teamAid precedes teamAseasonalLongName and teamAseasonalShortName in wire order, since i
        ''' sorts before s.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property teamAid() As Integer
            Get
                Return Me.teamAidField
            End Get
            Set
                If (Me.teamAidField.Equals(value) <> true) Then
                    Me.teamAidField = value
                    Me.RaisePropertyChanged("teamAid")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The long and short names are independent members. Setting one raises only its own event,
        ''' so a binding on the other is not refreshed.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property teamAseasonalLongName() As String
            Get
                Return Me.teamAseasonalLongNameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.teamAseasonalLongNameField, value) <> true) Then
                    Me.teamAseasonalLongNameField = value
                    Me.RaisePropertyChanged("teamAseasonalLongName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property teamAseasonalShortName() As String
            Get
                Return Me.teamAseasonalShortNameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.teamAseasonalShortNameField, value) <> true) Then
                    Me.teamAseasonalShortNameField = value
                    Me.RaisePropertyChanged("teamAseasonalShortName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property teamBid() As Integer
            Get
                Return Me.teamBidField
            End Get
            Set
                If (Me.teamBidField.Equals(value) <> true) Then
                    Me.teamBidField = value
                    Me.RaisePropertyChanged("teamBid")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property teamBseasonalLongName() As String
            Get
                Return Me.teamBseasonalLongNameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.teamBseasonalLongNameField, value) <> true) Then
                    Me.teamBseasonalLongNameField = value
                    Me.RaisePropertyChanged("teamBseasonalLongName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property teamBseasonalShortName() As String
            Get
                Return Me.teamBseasonalShortNameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.teamBseasonalShortNameField, value) <> true) Then
                    Me.teamBseasonalShortNameField = value
                    Me.RaisePropertyChanged("teamBseasonalShortName")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Name order runs timeOnPowerplay members first, then timeShorthanded, then timeTeam, then
        ''' timeTied, because O, S and T sort in that order and e sorts before i.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property timeOnPowerplayAverageTeamA() As Integer
            Get
                Return Me.timeOnPowerplayAverageTeamAField
            End Get
            Set
                If (Me.timeOnPowerplayAverageTeamAField.Equals(value) <> true) Then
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
                If (Me.timeOnPowerplayAverageTeamBField.Equals(value) <> true) Then
                    Me.timeOnPowerplayAverageTeamBField = value
                    Me.RaisePropertyChanged("timeOnPowerplayAverageTeamB")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Assigning a new total does not recompute timeOnPowerplayAverageTeamA. The stored average
        ''' stays what it was until assigned separately.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property timeOnPowerplayTotalTeamA() As Integer
            Get
                Return Me.timeOnPowerplayTotalTeamAField
            End Get
            Set
                If (Me.timeOnPowerplayTotalTeamAField.Equals(value) <> true) Then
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
                If (Me.timeOnPowerplayTotalTeamBField.Equals(value) <> true) Then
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
                If (Me.timeShorthandedAverageTeamAField.Equals(value) <> true) Then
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
                If (Me.timeShorthandedAverageTeamBField.Equals(value) <> true) Then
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
                If (Me.timeShorthandedTotalTeamAField.Equals(value) <> true) Then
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
                If (Me.timeShorthandedTotalTeamBField.Equals(value) <> true) Then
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
                ' Changing timeTeamALeading raises only timeTeamALeading. timeTeamBTrailing keeps
                ' its old value and sends no event.
                If (Me.timeTeamALeadingField.Equals(value) <> true) Then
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
                If (Me.timeTeamATrailingField.Equals(value) <> true) Then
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
                If (Me.timeTeamBLeadingField.Equals(value) <> true) Then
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
                If (Me.timeTeamBTrailingField.Equals(value) <> true) Then
                    Me.timeTeamBTrailingField = value
                    Me.RaisePropertyChanged("timeTeamBTrailing")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' timeTied is the last member in wire order. Any data member added later is placed by its
        ''' name, not by its position in this file.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property timeTied() As Integer
            Get
                Return Me.timeTiedField
            End Get
            Set
                If (Me.timeTiedField.Equals(value) <> true) Then
                    Me.timeTiedField = value
                    Me.RaisePropertyChanged("timeTied")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Bound Windows Forms controls subscribe here. Handlers run synchronously on the thread
        ''' that calls the setter. While controls are bound, assign values on their UI thread, not
        ''' directly from a service callback thread.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so a subclass or another partial part can raise the event for a property it
        ''' adds. The name passed must be the exact property name; a wrong name updates no binding
        ''' and raises no error.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The sender is Me, so one handler can serve several instances. With no subscriber,
            ' RaiseEvent does nothing, so values may be set before any binding exists.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
