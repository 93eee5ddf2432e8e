' Holds one game record exchanged with a remote service and lets client code bind to it. On the
' data contract path the serializer matches each DataMember property by name and fills it through
' its setter. Classes marked Serializable also support the older formatter path, which writes the
' private fields directly and skips the properties. Elements the class does not know are kept in
' ExtensionData, so a record that is read, changed and sent back keeps them. No getter or setter
' touches any field but its own, so every figure stays exactly as the service or the caller set
' it.
Option Strict On
Option Explicit On


Namespace getGamesOfLeague
    
    ''' <summary>
    ''' The contract name and namespace in this attribute must match what the service writes,
    ''' character for character. If they differ, the serializer rejects the element or leaves every
    ''' member at its default. DebuggerStepThrough makes the debugger step over these simple
    ''' accessors instead of into them.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsSingleGame", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice"),  _
     System.SerializableAttribute()>  _
    Public Class clsSingleGame
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' NonSerialized keeps this field off the formatter path. After a binary round trip
        ''' ExtensionData is therefore Nothing, and unknown elements survive only the data contract
        ''' path.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets the formatter path read an older stream that lacks this field. The
        ''' field then keeps its default of 0, as every Integer field below does in the same case.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GTGplayerIDTeamAField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GTGplayerIDTeamBField As Integer
        
        ''' <summary>
        ''' Unlike the GTG pair above, this is one value with no team A or B split. Nothing here
        ''' ties it to either team id.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GWGplayerIDField As Integer
        
        ''' <summary>
        ''' The penalty kill and power play counters come as separate opportunity and success
        ''' figures for each team. Nothing checks that success stays at or below opportunities, or
        ''' that one team's power play matches the other's penalty kill.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PenaltykillOpportunitiesTeamAField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PenaltykillOpportunitiesTeamBField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PenaltykillSuccessTeamAField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PenaltykillSuccessTeamBField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PowerplayOpportunitiesTeamAField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PowerplayOpportunitiesTeamBField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PowerplaySuccessTeamAField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PowerplaySuccessTeamBField As Integer
        
        ''' <summary>
        ''' String fields default to Nothing, not an empty string, when the service leaves the
        ''' element out. Callers that concatenate or measure them need to allow for Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TimeoutTakenAtGameTimeTeamAField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TimeoutTakenAtGameTimeTeamBField As String
        
        ''' <summary>
        ''' The game's own division id and the two per-team division ids are stored separately. A
        ''' game between teams of different divisions can carry three different values, and none is
        ''' derived from the others.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private divisionIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private divisionIDTeamAField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private divisionIDTeamBField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private divisionNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private encounterIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private encounterNameField As String
        
        ''' <summary>
        ''' An absent Date element leaves this field at Date.MinValue, midnight on 1 January of year
        ''' 1. A test for "no date supplied" therefore compares against Date.MinValue, because a
        ''' Date is never Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gameDateField As Date
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gameEndedAtLocalTimeField As Date
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gameEndedInPhaseField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gameNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gameStartedAtLocalTimeField As Date
        
        ''' <summary>
        ''' The numeric status and its text form are independent fields. Setting one leaves the
        ''' other unchanged, so the class cannot keep them consistent.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gameStatusField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gameStatusAsTextField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gamedayField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gameidField As Integer
        
        ''' <summary>
        ''' The final score is held only as these two counts. Nothing is recomputed from the
        ''' per-period shot fields or from any other member.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsAField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsBField As Integer
        
        ''' <summary>
        ''' Boolean fields default to False when the element is missing, so a missing flag cannot be
        ''' told apart from an explicit False.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private isForfeitField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private isPlayoffField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private isPullgameField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private isSwappedField As Boolean
        
        ''' <summary>
        ''' The last-change value stays a String and is never parsed into a Date. Any format rules
        ''' belong to the code that reads it.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lastchangeField As String
        
        ''' <summary>
        ''' These four game-length settings are plain numbers with no unit in the code. A caller
        ''' that works out regulation time multiplies numberOfPeriods by lengthOfPeriod, for example
        ''' 3 times 20 gives 60 in the same unit.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lengthOfOvertimeField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lengthOfPeriodField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private locationIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private locationNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private numberOfOvertimesField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private numberOfPeriodsField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private officialCommentField As String
        
        ''' <summary>
        ''' There are slots for four regular periods plus one overtime value per team. If
        ''' numberOfPeriods is above 4, the extra periods have no field of their own here.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private shotsOnGoalperPeriod1ByTeamAField As Integer
        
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
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private shotsOnGoalperPeriod4ByTeamAField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private shotsOnGoalperPeriod4ByTeamBField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private shotsOnGoalperPeriodOVTByTeamAField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private shotsOnGoalperPeriodOVTByTeamBField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private spectatorsField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private teamAidField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private teamAseasonalNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private teamBidField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private teamBseasonalNameField As String
        
        ''' <summary>
        ''' Averages and totals are delivered separately, and neither is computed from the other or
        ''' from the opportunity counts. A mismatch between them comes from the sender.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private timeOnPowerplayAverageTeamAField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private timeOnPowerplayAverageTeamBField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private timeOnPowerplayTotalTeamAField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private timeOnPowerplayTotalTeamBField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private timeShorthandedAverageTeamAField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private timeShorthandedAverageTeamBField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private timeShorthandedTotalTeamAField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private timeShorthandedTotalTeamBField As Integer
        
        ''' <summary>
        ''' The leading, trailing and tied times are independent. Nothing checks that team A's
        ''' leading time equals team B's trailing time, or that the parts add up to the game length.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private timeTeamALeadingField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private timeTeamATrailingField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private timeTeamBLeadingField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private timeTeamBTrailingField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private timeTiedField As Integer
        
        ''' <summary>
        ''' Browsable(False) hides this member from property grids and designers. The serializer
        ''' still reads and writes it through the interface.
        ''' </summary>
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                ' Returns Nothing until the data contract serializer has found at least one
                ' unknown element, or until a caller has assigned a value.
                Return Me.extensionDataField
            End Get
            Set
                ' Unlike every DataMember property, this setter stores the value without comparing
                ' it first and raises no PropertyChanged.
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' DataMember with no arguments uses the property name as the element name, marks the
        ''' member optional, and places it in ordinal alphabetical order. That order puts upper-case
        ''' names before lower-case ones, as in this file. Renaming a property changes the wire
        ''' name. An element that arrives out of order is treated as unknown and goes to
        ''' ExtensionData, leaving this property at 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property GTGplayerIDTeamA() As Integer
            Get
                Return Me.GTGplayerIDTeamAField
            End Get
            Set
                ' For value types the comparison uses Equals on the stored value. Assigning 7 when
                ' the field already holds 7 does nothing; assigning 8 stores it and raises the
                ' event once.
                If (Me.GTGplayerIDTeamAField.Equals(value) <> true) Then
                    Me.GTGplayerIDTeamAField = value
                    ' The event fires only after the field has been written, so a handler that
                    ' reads the property sees the new value.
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
                ' If a handler assigns this property again from inside its own event, the new call
                ' runs before the outer setter returns. Equal values stop the recursion at this
                ' comparison.
                If (Me.GTGplayerIDTeamBField.Equals(value) <> true) Then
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
                If (Me.GWGplayerIDField.Equals(value) <> true) Then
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
                ' Example: opportunities 5 and success 2 give 2 / 5 = 0.4 for a caller computing a
                ' rate. With opportunities 0, VB's "/" on Integers yields NaN or Infinity, and "\"
                ' throws DivideByZeroException, so a caller must test for zero first.
                If (Me.PenaltykillOpportunitiesTeamAField.Equals(value) <> true) Then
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
                ' Power play counts follow the same rule as the penalty kill pair. No percentage
                ' is stored, so any rate shown to users comes from dividing these Integers in
                ' calling code.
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
        ''' The timeout time is kept as a String in whatever form the service sends. The class
        ''' neither validates nor parses it.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TimeoutTakenAtGameTimeTeamA() As String
            Get
                Return Me.TimeoutTakenAtGameTimeTeamAField
            End Get
            Set
                ' Strings are compared by reference, not by content. Assigning Nothing over
                ' Nothing raises nothing. Assigning the same instance again raises nothing. A
                ' separate instance holding the same text, for example one read from a text box,
                ' counts as a change and raises the event.
                If (Object.ReferenceEquals(Me.TimeoutTakenAtGameTimeTeamAField, value) <> true) Then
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
                ' Id fields accept any Int32, including 0 and negative numbers. An id that is
                ' absent on the wire arrives as 0, which cannot be told apart from a real id of 0.
                If (Me.divisionIDField.Equals(value) <> true) Then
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
                ' Setting Nothing over a non-Nothing name counts as a change and notifies. Setting
                ' a non-Nothing name over Nothing does too.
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
        ''' The calendar date of the game and the two local-time stamps below are separate Date
        ''' values. Nothing here keeps the start before the end or on the game date.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gameDate() As Date
            Get
                Return Me.gameDateField
            End Get
            Set
                ' Date.Equals compares only ticks, not the Kind. Replacing a Local value with a
                ' Utc value of the same ticks leaves the old value and its Kind in place and
                ' raises nothing.
                If (Me.gameDateField.Equals(value) <> true) Then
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
                If (Me.gameEndedAtLocalTimeField.Equals(value) <> true) Then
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
                ' The phase in which the game ended is a plain number with no link to
                ' numberOfPeriods or numberOfOvertimes. Nothing checks that it falls inside either
                ' range.
                If (Me.gameEndedInPhaseField.Equals(value) <> true) Then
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
                If (Object.ReferenceEquals(Me.gameNameField, value) <> true) Then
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
                If (Me.gameStartedAtLocalTimeField.Equals(value) <> true) Then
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
                ' Updating the status code alone leaves gameStatusAsText stale until it is
                ' assigned too. Each assignment raises its own event.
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
        
        ''' <summary>
        ''' The class does not override Equals or GetHashCode, so two instances with the same gameid
        ''' are still different objects. Collections and lookups that need to deduplicate must key
        ''' on this value themselves.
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
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalsA() As Integer
            Get
                Return Me.goalsAField
            End Get
            Set
                ' Deciding the winner is left to callers. For example, goalsA 3 and goalsB 2 means
                ' team A leads, and equal counts mean a tie. The isForfeit and isSwapped flags do
                ' not change these numbers.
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
        ''' The four flags below are stored independently. Setting isSwapped does not exchange any
        ''' team A and team B fields.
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
                ' Boolean Equals compares the values, so setting True twice in a row raises the
                ' event only on the first call.
                If (Me.isPullgameField.Equals(value) <> true) Then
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
                If (Me.isSwappedField.Equals(value) <> true) Then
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
                ' Because the comparison is by reference, a polling loop that assigns freshly
                ' received strings raises an event on every pass, even when the text is unchanged.
                If (Object.ReferenceEquals(Me.lastchangeField, value) <> true) Then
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
                ' The overtime length and count are stored even when no overtime was played. Zero
                ' in either one is a legal value, not a sign of missing data.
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
                ' The location id and location name are independent. Changing one does not clear
                ' or look up the other.
                If (Object.ReferenceEquals(Me.locationNameField, value) <> true) Then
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
                ' A bound control that shows per-period shots can use this value to decide how
                ' many columns to show. The class itself does nothing with it.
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
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property shotsOnGoalperPeriod1ByTeamA() As Integer
            Get
                Return Me.shotsOnGoalperPeriod1ByTeamAField
            End Get
            Set
                ' Each per-period shot setter compares and notifies on its own, so filling all ten
                ' shot values raises up to ten separate events, one for each value that actually
                ' changes.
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
                ' Overtime shots are a single value for each team. With several overtimes, as
                ' numberOfOvertimes can report, they share this one field.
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
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property spectators() As Integer
            Get
                Return Me.spectatorsField
            End Get
            Set
                ' Any Int32 is accepted, including negative numbers. The default of 0 cannot be
                ' told apart from a reported attendance of zero.
                If (Me.spectatorsField.Equals(value) <> true) Then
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
                ' Team ids and seasonal names for A and B are stored in matching pairs. Nothing
                ' ties a name to its id or stops A and B from being the same team.
                If (Me.teamAidField.Equals(value) <> true) Then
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
                If (Object.ReferenceEquals(Me.teamAseasonalNameField, value) <> true) Then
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
                If (Me.teamBidField.Equals(value) <> true) Then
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
                If (Object.ReferenceEquals(Me.teamBseasonalNameField, value) <> true) Then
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
                ' Average and total power play times are set independently. A caller that divides
                ' a total by PowerplayOpportunitiesTeamA to check an average meets the same
                ' zero-opportunity case described above.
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
                ' Shorthanded times mirror the power play times of the other team in the data, but
                ' no code here compares or copies them.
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
                ' The leading and trailing times keep their raw Integer form. Converting them to
                ' minutes or seconds is left to display code, since the unit is not fixed here.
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
        ''' Time tied is the last data member in ordinal order, so a new member whose name sorts
        ''' after it would be written last on the wire.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property timeTied() As Integer
            Get
                Return Me.timeTiedField
            End Get
            Set
                ' As with every Integer setter, an unchanged value returns without raising
                ' anything. Refreshing a record with identical data therefore triggers no binding
                ' updates.
                If (Me.timeTiedField.Equals(value) <> true) Then
                    Me.timeTiedField = value
                    Me.RaisePropertyChanged("timeTied")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Implements INotifyPropertyChanged so that data binding and other observers can react to
        ''' each setter. The serializer fills a new instance before anyone can subscribe, so events
        ''' raised during reading reach no handler.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so a derived class can raise notifications for members it adds. The name
        ''' passed in must match the property name exactly, including case, or bound controls ignore
        ''' the notification.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when no handler is attached, so setters work without
            ' subscribers. Handlers run synchronously on the caller's thread, and an exception
            ' thrown in a handler surfaces from the setter after the field has already changed.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
