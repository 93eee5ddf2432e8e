Imports System.Runtime.Serialization

Namespace getGamesOfLeague
    
    ''' <summary>
    ''' Client copy of the service's player record. The DataContract Name and Namespace set the XML
    ''' element name and namespace on the wire. They must stay equal to the service's contract, or
    ''' player elements from the service will not be matched to this class.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsPlayer", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice"),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(clsAllGames)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(clsSingleGame())),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(clsSingleGame)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(CompleteGameReport)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(clsTeam)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(clsThreeStars)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(clsAction())),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(clsAction)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(clsGameOfficial())),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(clsGameOfficial)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(clsGameWinningShot())),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(clsGameWinningShot)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(clsGamedata)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(clsGKchange())),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(clsGKchange)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(clsGoal())),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(clsGoal)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(clsPenalty())),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(clsPenalty)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(clsPlayer())),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(clsPuckPosition())),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(clsPuckPosition)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(clsSignatureBlock))>  _
    Public Class clsPlayer
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Keeps the extension data out of Serializable-based formatters. The
        ''' DataContractSerializer fills this field itself through IExtensibleDataObject. It holds
        ''' members the service sent that this class has no property for, and writes them back when
        ''' the object is sent again.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

        ''' <summary>
        ''' OptionalField applies to this and every field below. With a Serializable-based
        ''' formatter, a stream lacking the field leaves it at its default (0, False, Nothing or
        ''' Date.MinValue) instead of failing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AssistsScoredAllPlayoffsField As Integer

        ''' <summary>
        ''' The four AssistsScored counters are separate fields with no link between them. Nothing
        ''' keeps AssistsScoredThisSeason at or below AssistsScoredAllSeasons, so a reader comparing
        ''' them gets whatever combination was last assigned or received.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AssistsScoredAllSeasonsField As Integer

        ''' <summary>
        ''' Every Integer field starts at 0 on a new object. When deserialization assigns 0 through
        ''' the property, the setter's equality check finds no change, so the field keeps its
        ''' default and no event is raised.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AssistsScoredThisPlayoffField As Integer

        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AssistsScoredThisSeasonField As Integer

        ''' <summary>
        ''' ColdStreakDurationField is a plain Integer with no unit or range check. A negative value
        ''' from the service or from calling code is stored as given.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ColdStreakDurationField As Integer

        ''' <summary>
        ''' The Double defaults to 0.0, so a missing average and a real average of exactly 0.0 look
        ''' the same. This class only stores the figure and computes nothing itself.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GoalScoringDistanceAvgField As Double

        ''' <summary>
        ''' GoalStreakDurationField and GoalStreakGoalsField describe one streak but are separate
        ''' fields. A caller that updates both must set them one after the other.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GoalStreakDurationField As Integer

        ''' <summary>
        ''' Setting the two streak properties raises two events. A handler for the first one reads
        ''' the other property while it still holds its old value.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GoalStreakGoalsField As Integer

        ''' <summary>
        ''' The GoalsScored counters are kept apart from the plain goals field. Assigning one never
        ''' changes any other.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GoalsScoredAllPlayoffsField As Integer

        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GoalsScoredAllSeasonsField As Integer

        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GoalsScoredThisPlayoffField As Integer

        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GoalsScoredThisSeasonField As Integer

        ''' <summary>
        ''' The PIM counters follow the same independent, unchecked Integer pattern as the goal and
        ''' assist counters.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PIMAllPlayoffsField As Integer

        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PIMAllSeasonsField As Integer

        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PIMThisPlayoffField As Integer

        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PIMThisSeasonField As Integer

        ''' <summary>
        ''' PShotAttemptsEver and PShotSuccessEver are a pair a caller might divide. For example, 3
        ''' successes over 4 attempts gives 3 / 4 = 0.75 with VB's Double division. With 0 attempts
        ''' the ratio is undefined, and the caller has to catch that case.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PShotAttemptsEverField As Integer

        ''' <summary>
        ''' Nothing here checks that PShotSuccessThisGame stays within PShotAttemptsThisGame, or
        ''' that the ThisGame counters stay within the Ever counters.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PShotAttemptsThisGameField As Integer

        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PShotSuccessEverField As Integer

        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PShotSuccessThisGameField As Integer

        ''' <summary>
        ''' PenaltyStreakDuration and PenaltyStreakPIM form another pair that is stored and
        ''' announced separately, like the goal and point streak pairs.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PenaltyStreakDurationField As Integer

        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PenaltyStreakPIMField As Integer

        ''' <summary>
        ''' PointStreakDurationField has the same independence as the other streak fields. Changing
        ''' it raises only its own property name.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PointStreakDurationField As Integer

        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PointStreakPointsField As Integer

        ''' <summary>
        ''' TimeOnIceField is an Integer, so it can hold at most 2,147,483,647 of whatever unit the
        ''' service uses. A larger number in the incoming XML fails the read instead of being
        ''' stored.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TimeOnIceField As Integer

        ''' <summary>
        ''' assistsField is separate from the AssistsScored counters. Setting assists leaves them
        ''' untouched, and the reverse is also true.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private assistsField As Integer

        ''' <summary>
        ''' When absent from the data this stays Date.MinValue, so callers cannot tell a missing
        ''' birthdate from that date.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private birthdateField As Date

        ''' <summary>
        ''' captainField holds text, not a flag, and stays Nothing when absent. Callers should test
        ''' for Nothing before calling string methods on it.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private captainField As String

        ''' <summary>
        ''' String fields start as Nothing. Code that concatenates or measures them has to allow for
        ''' that, because the setters accept Nothing without complaint.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private collegeField As String

        ''' <summary>
        ''' extra1Field and extra2Field are free text. The class gives them no meaning and applies
        ''' no checks.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private extra1Field As String

        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private extra2Field As String

        ''' <summary>
        ''' faceofftotalField and faceoffwinField start at 0. A ratio computed on a fresh or partly
        ''' filled object therefore divides by zero unless the caller guards against it.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private faceofftotalField As Integer

        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private faceoffwinField As Integer

        ''' <summary>
        ''' firstnameField and lastnameField are stored apart. A full name is built only by code
        ''' outside this class.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private firstnameField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsField As Integer

        ''' <summary>
        ''' heightField and weightField are Integers with no range check, so 0 may mean the value
        ''' was never sent.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private heightField As Integer

        ''' <summary>
        ''' hitsField and hitsTakenField are separate counters. Each has its own property name in
        ''' change notifications.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private hitsField As Integer

        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private hitsTakenField As Integer

        ''' <summary>
        ''' An id left out of the data stays 0, which cannot be told apart from an id of 0 that was
        ''' sent explicitly.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private idField As Integer

        ''' <summary>
        ''' isHomeTeamField defaults to False. A player whose data lacks this element reads the same
        ''' as one explicitly marked False.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private isHomeTeamField As Boolean

        ''' <summary>
        ''' isTransferCardField has the same False default and the same ambiguity between absent and
        ''' false.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private isTransferCardField As Boolean

        ''' <summary>
        ''' jersey2nrField and jerseynrField are independent Integers. Nothing prevents them from
        ''' being equal, or from both being 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private jersey2nrField As Integer

        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private jerseynrField As Integer

        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lastnameField As String

        ''' <summary>
        ''' lineField is text, not a number. Sorting players by it sorts by string order.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lineField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private nationField As String

        ''' <summary>
        ''' penaltiesField and pimField are separate counts, and neither is derived from the other
        ''' here.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private penaltiesField As Integer

        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pimField As Integer

        ''' <summary>
        ''' Declared as Object, so any value assigned here must be a primitive the serializer knows
        ''' or a type named in the KnownType list above.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private playerdataField As Object

        ''' <summary>
        ''' positionField is free text. Callers comparing positions should compare by value, because
        ''' the setter only compares references.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private positionField As String

        ''' <summary>
        ''' ptsValueField is a Double defaulting to 0.0, with the same absent-versus-zero ambiguity
        ''' as the other numeric fields.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ptsValueField As Double

        ''' <summary>
        ''' savesField, shotsagainstField and shotssaveField are three separate members. Setting one
        ''' does not update the others.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private savesField As Integer

        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private shootsField As Integer

        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private shotsField As Integer

        ''' <summary>
        ''' shotsBlockedAsDefenderField and shotsBlockedByDefenderField differ in one word. Swapping
        ''' them in calling code compiles without any warning and silently exchanges the two counts.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private shotsBlockedAsDefenderField As Integer

        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private shotsBlockedByDefenderField As Integer

        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private shotsagainstField As Integer

        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private shotsmissedField As Integer

        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private shotssaveField As Integer

        ''' <summary>
        ''' sogOnGRField is an Integer counter stored and announced like the rest.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private sogOnGRField As Integer

        ''' <summary>
        ''' spielerpassNrField is kept as text, so leading zeros or other characters survive as
        ''' received.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private spielerpassNrField As String

        ''' <summary>
        ''' starRankingField accepts any Integer. No range of valid rankings is enforced here.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private starRankingField As Integer

        ''' <summary>
        ''' weightField is the last backing field, and its property is the last DataMember in name
        ''' order.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private weightField As Integer

        ''' <summary>
        ''' The serializer reads and writes this during a round trip. Replacing it with Nothing
        ''' drops the unknown members instead of returning them to the service.
        ''' </summary>
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements IExtensibleDataObject.ExtensionData
            Get
                ' An object created with New returns Nothing here until a deserialization has
                ' filled it. Serializing such an object therefore writes no extra members.
                Return Me.extensionDataField
            End Get
            Set(ByVal value As System.Runtime.Serialization.ExtensionDataObject)
                ' The same ExtensionDataObject can be copied from one instance to another. The
                ' target then writes the source's unknown members when it is serialized.
                Me.extensionDataField = value
            End Set
        End Property

        ''' <summary>
        ''' No Name is given, so the wire element name is the property name, matched
        ''' case-sensitively. Renaming the property breaks the exchange. No Order is given either,
        ''' so members are written in ordinal name order, which puts every uppercase-initial name
        ''' before any lowercase one. IsRequired is left False, so a missing element leaves the
        ''' field at its default.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AssistsScoredAllPlayoffs() As Integer
            Get
                ' Getters only return the field and never raise events, so reading a property is
                ' free of side effects.
                Return Me.AssistsScoredAllPlayoffsField
            End Get
            Set(ByVal value As Integer)
                ' The value is stored and announced only when it differs. For example, setting 3
                ' over 3 does nothing, while setting 4 over 3 stores 4 and then raises
                ' "AssistsScoredAllPlayoffs". Bound views are refreshed only on a real change.
                If (Me.AssistsScoredAllPlayoffsField.Equals(value) <> True) Then
                    ' The field is assigned before the event is raised, so handlers that read the
                    ' property already see the new value.
                    Me.AssistsScoredAllPlayoffsField = value
                    ' Bindings match this string against the property name exactly. If the
                    ' property is renamed and the string is not, the binding stops updating
                    ' without any error.
                    Me.RaisePropertyChanged("AssistsScoredAllPlayoffs")
                End If
            End Set
        End Property

        ''' <summary>
        ''' The DataContractSerializer uses these property accessors. It reads through the getter
        ''' when writing and assigns through the setter when reading, so the setter logic runs
        ''' during deserialization too.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AssistsScoredAllSeasons() As Integer
            Get
                Return Me.AssistsScoredAllSeasonsField
            End Get
            Set(ByVal value As Integer)
                ' Integer.Equals with an Integer argument compares values directly. Writing "<>
                ' True" is the same as Not, so the block runs only when the numbers differ.
                If (Me.AssistsScoredAllSeasonsField.Equals(value) <> True) Then
                    ' If a handler for this event assigns the property again, the equality check
                    ' stops the loop once the value settles. Only a handler that keeps changing
                    ' the value would recurse.
                    Me.AssistsScoredAllSeasonsField = value
                    Me.RaisePropertyChanged("AssistsScoredAllSeasons")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AssistsScoredThisPlayoff() As Integer
            Get
                Return Me.AssistsScoredThisPlayoffField
            End Get
            Set(ByVal value As Integer)
                If (Me.AssistsScoredThisPlayoffField.Equals(value) <> True) Then
                    Me.AssistsScoredThisPlayoffField = value
                    Me.RaisePropertyChanged("AssistsScoredThisPlayoff")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AssistsScoredThisSeason() As Integer
            Get
                Return Me.AssistsScoredThisSeasonField
            End Get
            Set(ByVal value As Integer)
                ' Assigning the current value from a data source, as a refresh might do, is
                ' absorbed here and causes no redraw.
                If (Me.AssistsScoredThisSeasonField.Equals(value) <> True) Then
                    Me.AssistsScoredThisSeasonField = value
                    Me.RaisePropertyChanged("AssistsScoredThisSeason")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ColdStreakDuration() As Integer
            Get
                Return Me.ColdStreakDurationField
            End Get
            Set(ByVal value As Integer)
                ' ColdStreakDuration uses the same value check as the other Integer properties.
                If (Me.ColdStreakDurationField.Equals(value) <> True) Then
                    Me.ColdStreakDurationField = value
                    Me.RaisePropertyChanged("ColdStreakDuration")
                End If
            End Set
        End Property

        ''' <summary>
        ''' GoalScoringDistanceAvg is a Double, so comparison follows Double.Equals rather than the
        ''' = operator.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property GoalScoringDistanceAvg() As Double
            Get
                Return Me.GoalScoringDistanceAvgField
            End Get
            Set(ByVal value As Double)
                ' Double.Equals treats NaN as equal to NaN, so assigning NaN over NaN raises
                ' nothing. It also treats 0.0 and -0.0 as equal, so assigning -0.0 over 0.0
                ' neither stores the sign nor raises.
                If (Me.GoalScoringDistanceAvgField.Equals(value) <> True) Then
                    Me.GoalScoringDistanceAvgField = value
                    Me.RaisePropertyChanged("GoalScoringDistanceAvg")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property GoalStreakDuration() As Integer
            Get
                Return Me.GoalStreakDurationField
            End Get
            Set(ByVal value As Integer)
                If (Me.GoalStreakDurationField.Equals(value) <> True) Then
                    Me.GoalStreakDurationField = value
                    Me.RaisePropertyChanged("GoalStreakDuration")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property GoalStreakGoals() As Integer
            Get
                Return Me.GoalStreakGoalsField
            End Get
            Set(ByVal value As Integer)
                ' A caller that resets a streak sets GoalStreakGoals and GoalStreakDuration in two
                ' steps. Between them the object briefly holds a mixed state that handlers can
                ' observe.
                If (Me.GoalStreakGoalsField.Equals(value) <> True) Then
                    Me.GoalStreakGoalsField = value
                    Me.RaisePropertyChanged("GoalStreakGoals")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property GoalsScoredAllPlayoffs() As Integer
            Get
                Return Me.GoalsScoredAllPlayoffsField
            End Get
            Set(ByVal value As Integer)
                If (Me.GoalsScoredAllPlayoffsField.Equals(value) <> True) Then
                    Me.GoalsScoredAllPlayoffsField = value
                    Me.RaisePropertyChanged("GoalsScoredAllPlayoffs")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property GoalsScoredAllSeasons() As Integer
            Get
                Return Me.GoalsScoredAllSeasonsField
            End Get
            Set(ByVal value As Integer)
                If (Me.GoalsScoredAllSeasonsField.Equals(value) <> True) Then
                    Me.GoalsScoredAllSeasonsField = value
                    Me.RaisePropertyChanged("GoalsScoredAllSeasons")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property GoalsScoredThisPlayoff() As Integer
            Get
                Return Me.GoalsScoredThisPlayoffField
            End Get
            Set(ByVal value As Integer)
                If (Me.GoalsScoredThisPlayoffField.Equals(value) <> True) Then
                    Me.GoalsScoredThisPlayoffField = value
                    Me.RaisePropertyChanged("GoalsScoredThisPlayoff")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property GoalsScoredThisSeason() As Integer
            Get
                Return Me.GoalsScoredThisSeasonField
            End Get
            Set(ByVal value As Integer)
                ' GoalsScoredThisSeason is not recomputed from goals when goals changes. Each
                ' property is set only by its own setter.
                If (Me.GoalsScoredThisSeasonField.Equals(value) <> True) Then
                    Me.GoalsScoredThisSeasonField = value
                    Me.RaisePropertyChanged("GoalsScoredThisSeason")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PIMAllPlayoffs() As Integer
            Get
                Return Me.PIMAllPlayoffsField
            End Get
            Set(ByVal value As Integer)
                If (Me.PIMAllPlayoffsField.Equals(value) <> True) Then
                    Me.PIMAllPlayoffsField = value
                    Me.RaisePropertyChanged("PIMAllPlayoffs")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PIMAllSeasons() As Integer
            Get
                Return Me.PIMAllSeasonsField
            End Get
            Set(ByVal value As Integer)
                If (Me.PIMAllSeasonsField.Equals(value) <> True) Then
                    Me.PIMAllSeasonsField = value
                    Me.RaisePropertyChanged("PIMAllSeasons")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PIMThisPlayoff() As Integer
            Get
                Return Me.PIMThisPlayoffField
            End Get
            Set(ByVal value As Integer)
                If (Me.PIMThisPlayoffField.Equals(value) <> True) Then
                    Me.PIMThisPlayoffField = value
                    Me.RaisePropertyChanged("PIMThisPlayoff")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PIMThisSeason() As Integer
            Get
                Return Me.PIMThisSeasonField
            End Get
            Set(ByVal value As Integer)
                If (Me.PIMThisSeasonField.Equals(value) <> True) Then
                    Me.PIMThisSeasonField = value
                    Me.RaisePropertyChanged("PIMThisSeason")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PShotAttemptsEver() As Integer
            Get
                Return Me.PShotAttemptsEverField
            End Get
            Set(ByVal value As Integer)
                ' When PShotAttemptsEver is raised from 4 to 5 after a failed attempt, the event
                ' fires for this property alone. A displayed success rate must also listen for
                ' "PShotAttemptsEver" to drop from 0.75 to 0.6.
                If (Me.PShotAttemptsEverField.Equals(value) <> True) Then
                    Me.PShotAttemptsEverField = value
                    Me.RaisePropertyChanged("PShotAttemptsEver")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PShotAttemptsThisGame() As Integer
            Get
                Return Me.PShotAttemptsThisGameField
            End Get
            Set(ByVal value As Integer)
                If (Me.PShotAttemptsThisGameField.Equals(value) <> True) Then
                    Me.PShotAttemptsThisGameField = value
                    Me.RaisePropertyChanged("PShotAttemptsThisGame")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PShotSuccessEver() As Integer
            Get
                Return Me.PShotSuccessEverField
            End Get
            Set(ByVal value As Integer)
                If (Me.PShotSuccessEverField.Equals(value) <> True) Then
                    Me.PShotSuccessEverField = value
                    Me.RaisePropertyChanged("PShotSuccessEver")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PShotSuccessThisGame() As Integer
            Get
                Return Me.PShotSuccessThisGameField
            End Get
            Set(ByVal value As Integer)
                ' PShotSuccessThisGame is never reset automatically. Starting a new game means
                ' assigning 0 explicitly, and that raises the event only if the old value was not
                ' 0.
                If (Me.PShotSuccessThisGameField.Equals(value) <> True) Then
                    Me.PShotSuccessThisGameField = value
                    Me.RaisePropertyChanged("PShotSuccessThisGame")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PenaltyStreakDuration() As Integer
            Get
                Return Me.PenaltyStreakDurationField
            End Get
            Set(ByVal value As Integer)
                If (Me.PenaltyStreakDurationField.Equals(value) <> True) Then
                    Me.PenaltyStreakDurationField = value
                    Me.RaisePropertyChanged("PenaltyStreakDuration")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PenaltyStreakPIM() As Integer
            Get
                Return Me.PenaltyStreakPIMField
            End Get
            Set(ByVal value As Integer)
                If (Me.PenaltyStreakPIMField.Equals(value) <> True) Then
                    Me.PenaltyStreakPIMField = value
                    Me.RaisePropertyChanged("PenaltyStreakPIM")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PointStreakDuration() As Integer
            Get
                Return Me.PointStreakDurationField
            End Get
            Set(ByVal value As Integer)
                If (Me.PointStreakDurationField.Equals(value) <> True) Then
                    Me.PointStreakDurationField = value
                    Me.RaisePropertyChanged("PointStreakDuration")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PointStreakPoints() As Integer
            Get
                Return Me.PointStreakPointsField
            End Get
            Set(ByVal value As Integer)
                If (Me.PointStreakPointsField.Equals(value) <> True) Then
                    Me.PointStreakPointsField = value
                    Me.RaisePropertyChanged("PointStreakPoints")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TimeOnIce() As Integer
            Get
                Return Me.TimeOnIceField
            End Get
            Set(ByVal value As Integer)
                ' TimeOnIce compares by value, so resending the same total raises nothing.
                If (Me.TimeOnIceField.Equals(value) <> True) Then
                    Me.TimeOnIceField = value
                    Me.RaisePropertyChanged("TimeOnIce")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property assists() As Integer
            Get
                Return Me.assistsField
            End Get
            Set(ByVal value As Integer)
                ' Setting assists from 2 to 3 stores 3 and raises "assists". The AssistsScored
                ' counters keep their old values until set separately.
                If (Me.assistsField.Equals(value) <> True) Then
                    Me.assistsField = value
                    Me.RaisePropertyChanged("assists")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property birthdate() As Date
            Get
                Return Me.birthdateField
            End Get
            Set(ByVal value As Date)
                ' The Kind of the Date is ignored here. Assigning the same instant with a
                ' different Kind, such as Local instead of Unspecified, is not stored and raises
                ' nothing.
                If (Me.birthdateField.Equals(value) <> True) Then
                    Me.birthdateField = value
                    Me.RaisePropertyChanged("birthdate")
                End If
            End Set
        End Property

        ''' <summary>
        ''' String properties compare by reference, not by text.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property captain() As String
            Get
                ' The getter returns the stored String reference, or Nothing if the element was
                ' absent or Nothing was assigned.
                Return Me.captainField
            End Get
            Set(ByVal value As String)
                ' Another String instance with the same text counts as a change, so it is stored
                ' and the event is raised. Assigning Nothing over Nothing raises nothing.
                ' Assigning Nothing over a non-null string, or the reverse, always raises.
                If (Object.ReferenceEquals(Me.captainField, value) <> True) Then
                    Me.captainField = value
                    Me.RaisePropertyChanged("captain")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property college() As String
            Get
                Return Me.collegeField
            End Get
            Set(ByVal value As String)
                ' Same reference comparison as captain. An equal text arriving in a new String
                ' instance still raises "college".
                If (Object.ReferenceEquals(Me.collegeField, value) <> True) Then
                    Me.collegeField = value
                    Me.RaisePropertyChanged("college")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property extra1() As String
            Get
                Return Me.extra1Field
            End Get
            Set(ByVal value As String)
                ' extra1 follows the reference rule. A freshly deserialized value is always a new
                ' instance, so assigning it to another object raises the event.
                If (Object.ReferenceEquals(Me.extra1Field, value) <> True) Then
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
            Set(ByVal value As String)
                If (Object.ReferenceEquals(Me.extra2Field, value) <> True) Then
                    Me.extra2Field = value
                    Me.RaisePropertyChanged("extra2")
                End If
            End Set
        End Property

        ''' <summary>
        ''' faceofftotal and faceoffwin are set independently. No check ties them together.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property faceofftotal() As Integer
            Get
                Return Me.faceofftotalField
            End Get
            Set(ByVal value As Integer)
                ' Any Integer is accepted, including negative values and a faceoffwin larger than
                ' faceofftotal. Code that derives a faceoff ratio from these two has to handle a
                ' zero total itself.
                If (Me.faceofftotalField.Equals(value) <> True) Then
                    Me.faceofftotalField = value
                    Me.RaisePropertyChanged("faceofftotal")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property faceoffwin() As Integer
            Get
                Return Me.faceoffwinField
            End Get
            Set(ByVal value As Integer)
                ' Changing faceoffwin raises only "faceoffwin". A view showing a value computed
                ' from both fields must listen for both names.
                If (Me.faceoffwinField.Equals(value) <> True) Then
                    Me.faceoffwinField = value
                    Me.RaisePropertyChanged("faceoffwin")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property firstname() As String
            Get
                Return Me.firstnameField
            End Get
            Set(ByVal value As String)
                ' Reference comparison applies to firstname too. Rebuilding a name string from
                ' parts produces a new instance and raises the event even when the text is
                ' unchanged.
                If (Object.ReferenceEquals(Me.firstnameField, value) <> True) Then
                    Me.firstnameField = value
                    Me.RaisePropertyChanged("firstname")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goals() As Integer
            Get
                Return Me.goalsField
            End Get
            Set(ByVal value As Integer)
                ' goals stores any Integer, including negative ones. For example, setting -1 over
                ' 0 is a change and is announced.
                If (Me.goalsField.Equals(value) <> True) Then
                    Me.goalsField = value
                    Me.RaisePropertyChanged("goals")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property height() As Integer
            Get
                Return Me.heightField
            End Get
            Set(ByVal value As Integer)
                ' height and weight are set independently, and neither setter refers to the other.
                If (Me.heightField.Equals(value) <> True) Then
                    Me.heightField = value
                    Me.RaisePropertyChanged("height")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property hits() As Integer
            Get
                Return Me.hitsField
            End Get
            Set(ByVal value As Integer)
                If (Me.hitsField.Equals(value) <> True) Then
                    Me.hitsField = value
                    Me.RaisePropertyChanged("hits")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property hitsTaken() As Integer
            Get
                Return Me.hitsTakenField
            End Get
            Set(ByVal value As Integer)
                If (Me.hitsTakenField.Equals(value) <> True) Then
                    Me.hitsTakenField = value
                    Me.RaisePropertyChanged("hitsTaken")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property id() As Integer
            Get
                Return Me.idField
            End Get
            Set(ByVal value As Integer)
                ' Two clsPlayer objects with the same id are still different objects, because the
                ' class does not override Equals. Lookups by player must compare id themselves.
                If (Me.idField.Equals(value) <> True) Then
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
            Set(ByVal value As Boolean)
                ' Booleans compare by value, so only a real flip between True and False raises
                ' "isHomeTeam".
                If (Me.isHomeTeamField.Equals(value) <> True) Then
                    Me.isHomeTeamField = value
                    Me.RaisePropertyChanged("isHomeTeam")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property isTransferCard() As Boolean
            Get
                Return Me.isTransferCardField
            End Get
            Set(ByVal value As Boolean)
                ' isTransferCard, like isHomeTeam, raises only on a real change between True and
                ' False.
                If (Me.isTransferCardField.Equals(value) <> True) Then
                    Me.isTransferCardField = value
                    Me.RaisePropertyChanged("isTransferCard")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property jersey2nr() As Integer
            Get
                Return Me.jersey2nrField
            End Get
            Set(ByVal value As Integer)
                If (Me.jersey2nrField.Equals(value) <> True) Then
                    Me.jersey2nrField = value
                    Me.RaisePropertyChanged("jersey2nr")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property jerseynr() As Integer
            Get
                Return Me.jerseynrField
            End Get
            Set(ByVal value As Integer)
                ' jerseynr and jersey2nr are announced under their own names. A view showing both
                ' needs to handle both.
                If (Me.jerseynrField.Equals(value) <> True) Then
                    Me.jerseynrField = value
                    Me.RaisePropertyChanged("jerseynr")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property lastname() As String
            Get
                Return Me.lastnameField
            End Get
            Set(ByVal value As String)
                ' lastname uses the same reference comparison as the other String properties.
                If (Object.ReferenceEquals(Me.lastnameField, value) <> True) Then
                    Me.lastnameField = value
                    Me.RaisePropertyChanged("lastname")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property line() As String
            Get
                Return Me.lineField
            End Get
            Set(ByVal value As String)
                ' line is compared by reference. Assigning a text read again from a control
                ' usually produces a new instance and raises "line".
                If (Object.ReferenceEquals(Me.lineField, value) <> True) Then
                    Me.lineField = value
                    Me.RaisePropertyChanged("line")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property nation() As String
            Get
                Return Me.nationField
            End Get
            Set(ByVal value As String)
                ' nation follows the same reference rule as the other text properties.
                If (Object.ReferenceEquals(Me.nationField, value) <> True) Then
                    Me.nationField = value
                    Me.RaisePropertyChanged("nation")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property penalties() As Integer
            Get
                Return Me.penaltiesField
            End Get
            Set(ByVal value As Integer)
                If (Me.penaltiesField.Equals(value) <> True) Then
                    Me.penaltiesField = value
                    Me.RaisePropertyChanged("penalties")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pim() As Integer
            Get
                Return Me.pimField
            End Get
            Set(ByVal value As Integer)
                ' pim changes do not update penalties, and the reverse is also true.
                If (Me.pimField.Equals(value) <> True) Then
                    Me.pimField = value
                    Me.RaisePropertyChanged("pim")
                End If
            End Set
        End Property

        ''' <summary>
        ''' playerdata holds whatever object the service sent in this member.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property playerdata() As Object
            Get
                ' The stored object is returned as is. Changes made to a mutable object through
                ' this reference bypass the setter and raise no PropertyChanged.
                Return Me.playerdataField
            End Get
            Set(ByVal value As Object)
                ' The comparison is by reference. A boxed value type assigned here is a new box on
                ' every assignment, so setting the same number twice raises the event both times.
                ' The same instance assigned again raises nothing.
                If (Object.ReferenceEquals(Me.playerdataField, value) <> True) Then
                    Me.playerdataField = value
                    Me.RaisePropertyChanged("playerdata")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property position() As String
            Get
                Return Me.positionField
            End Get
            Set(ByVal value As String)
                ' position is stored exactly as given. An empty string and Nothing are different
                ' references, so switching between them raises the event.
                If (Object.ReferenceEquals(Me.positionField, value) <> True) Then
                    Me.positionField = value
                    Me.RaisePropertyChanged("position")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ptsValue() As Double
            Get
                Return Me.ptsValueField
            End Get
            Set(ByVal value As Double)
                ' ptsValue follows the same Double.Equals rules as GoalScoringDistanceAvg: NaN
                ' over NaN and -0.0 over 0.0 change nothing.
                If (Me.ptsValueField.Equals(value) <> True) Then
                    Me.ptsValueField = value
                    Me.RaisePropertyChanged("ptsValue")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property saves() As Integer
            Get
                Return Me.savesField
            End Get
            Set(ByVal value As Integer)
                ' saves and shotssave are separate members. Updating one leaves the other as it
                ' was.
                If (Me.savesField.Equals(value) <> True) Then
                    Me.savesField = value
                    Me.RaisePropertyChanged("saves")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property shoots() As Integer
            Get
                Return Me.shootsField
            End Get
            Set(ByVal value As Integer)
                If (Me.shootsField.Equals(value) <> True) Then
                    Me.shootsField = value
                    Me.RaisePropertyChanged("shoots")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property shots() As Integer
            Get
                Return Me.shotsField
            End Get
            Set(ByVal value As Integer)
                ' shots is independent of shotsmissed and of the blocked counters. A total across
                ' them is the caller's job.
                If (Me.shotsField.Equals(value) <> True) Then
                    Me.shotsField = value
                    Me.RaisePropertyChanged("shots")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property shotsBlockedAsDefender() As Integer
            Get
                Return Me.shotsBlockedAsDefenderField
            End Get
            Set(ByVal value As Integer)
                ' shotsBlockedAsDefender announces under its own name, so confusing it with
                ' shotsBlockedByDefender would also mix up their notifications.
                If (Me.shotsBlockedAsDefenderField.Equals(value) <> True) Then
                    Me.shotsBlockedAsDefenderField = value
                    Me.RaisePropertyChanged("shotsBlockedAsDefender")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property shotsBlockedByDefender() As Integer
            Get
                Return Me.shotsBlockedByDefenderField
            End Get
            Set(ByVal value As Integer)
                If (Me.shotsBlockedByDefenderField.Equals(value) <> True) Then
                    Me.shotsBlockedByDefenderField = value
                    Me.RaisePropertyChanged("shotsBlockedByDefender")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property shotsagainst() As Integer
            Get
                Return Me.shotsagainstField
            End Get
            Set(ByVal value As Integer)
                ' shotsagainst uses value comparison like the other Integer counters.
                If (Me.shotsagainstField.Equals(value) <> True) Then
                    Me.shotsagainstField = value
                    Me.RaisePropertyChanged("shotsagainst")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property shotsmissed() As Integer
            Get
                Return Me.shotsmissedField
            End Get
            Set(ByVal value As Integer)
                If (Me.shotsmissedField.Equals(value) <> True) Then
                    Me.shotsmissedField = value
                    Me.RaisePropertyChanged("shotsmissed")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property shotssave() As Integer
            Get
                Return Me.shotssaveField
            End Get
            Set(ByVal value As Integer)
                If (Me.shotssaveField.Equals(value) <> True) Then
                    Me.shotssaveField = value
                    Me.RaisePropertyChanged("shotssave")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property sogOnGR() As Integer
            Get
                Return Me.sogOnGRField
            End Get
            Set(ByVal value As Integer)
                ' sogOnGR follows the standard Integer pattern: the value is stored and announced
                ' only when it differs.
                If (Me.sogOnGRField.Equals(value) <> True) Then
                    Me.sogOnGRField = value
                    Me.RaisePropertyChanged("sogOnGR")
                End If
            End Set
        End Property

        ''' <summary>
        ''' spielerpassNr is a String and so is compared by reference like the other text
        ''' properties.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property spielerpassNr() As String
            Get
                Return Me.spielerpassNrField
            End Get
            Set(ByVal value As String)
                ' Only the reference is compared. The number's text is not checked or normalised
                ' before it is stored.
                If (Object.ReferenceEquals(Me.spielerpassNrField, value) <> True) Then
                    Me.spielerpassNrField = value
                    Me.RaisePropertyChanged("spielerpassNr")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property starRanking() As Integer
            Get
                Return Me.starRankingField
            End Get
            Set(ByVal value As Integer)
                ' starRanking may be 0 on a player the service sent no ranking for, which is
                ' indistinguishable from an explicit 0.
                If (Me.starRankingField.Equals(value) <> True) Then
                    Me.starRankingField = value
                    Me.RaisePropertyChanged("starRanking")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property weight() As Integer
            Get
                Return Me.weightField
            End Get
            Set(ByVal value As Integer)
                ' weight is the last DataMember, and its setter follows the same compare, store,
                ' then raise order as every other setter.
                If (Me.weightField.Equals(value) <> True) Then
                    Me.weightField = value
                    Me.RaisePropertyChanged("weight")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Handlers, including Windows Forms bindings, run synchronously on whichever thread calls
        ''' the setter. Every setter above raises this event only after its field has been updated.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' RaiseEvent does nothing when no handler is attached. Setters therefore work on objects
        ''' that have no subscribers, such as those still being filled by the serializer. Being
        ''' Protected, it lets a derived class announce names of its own.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Me is passed as the sender, and a new PropertyChangedEventArgs is created for each
            ' change.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

End Namespace
