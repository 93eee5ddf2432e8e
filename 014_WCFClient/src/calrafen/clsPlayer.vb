' Holds one player's identity and game statistics as a data contract exchanged with a web service.
' Each value sits in a private field and is exposed through a property whose setter stores a new
' value and raises PropertyChanged only when it differs from the stored one. The data contract
' serializer reads and writes the DataMember properties, while the OptionalField attributes on the
' fields serve the separate Serializable formatter path. Elements the serializer does not
' recognise are kept in ExtensionData, so they survive a read-then-send round trip. Every
' DataMember setter goes through RaisePropertyChanged, the only place the event is fired. Option
' Strict forces callers to convert values explicitly, including casts of the Object-typed
' playerdata.
Option Strict On
Option Explicit On


Namespace calrafen
    
    ''' <summary>
    ''' The DataContract name and namespace fix the element names this type binds to, so they must
    ''' match the service's contract, or player elements from the service will not map onto this
    ''' class. The KnownType list lets the serializer accept any listed type, and the listed array
    ''' forms, where a member is declared as Object, such as playerdata. A runtime type missing from
    ''' the list cannot be serialized there. Serializable additionally enables formatter-based
    ''' serialization of the private fields.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.SerializableAttribute(),  _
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
        ''' Marked NonSerialized so the formatter path that reads the private fields skips it. Only
        ''' the data contract serializer fills and writes this value, through the ExtensionData
        ''' property.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets a formatter read a stream that lacks this field without failing. The
        ''' field then keeps its default, 0 for an Integer, so a missing count cannot be told apart
        ''' from a real zero. The same holds for every field below.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AssistsScoredAllPlayoffsField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AssistsScoredAllSeasonsField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AssistsScoredThisPlayoffField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AssistsScoredThisSeasonField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ColdStreakDurationField As Integer
        
        ''' <summary>
        ''' One of two Double fields, with ptsValue. An absent value reads back as 0.0, and change
        ''' detection in its setter follows Double.Equals rather than the = operator.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GoalScoringDistanceAvgField As Double
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GoalStreakDurationField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GoalStreakGoalsField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GoalsScoredAllPlayoffsField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GoalsScoredAllSeasonsField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GoalsScoredThisPlayoffField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GoalsScoredThisSeasonField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PIMAllPlayoffsField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PIMAllSeasonsField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PIMThisPlayoffField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PIMThisSeasonField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PShotAttemptsEverField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PShotAttemptsThisGameField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PShotSuccessEverField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PShotSuccessThisGameField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PenaltyStreakDurationField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PenaltyStreakPIMField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PointStreakDurationField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PointStreakPointsField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TimeOnIceField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private assistsField As Integer
        
        ''' <summary>
        ''' A Date cannot hold Nothing, so an absent birthdate reads back as Date.MinValue, midnight
        ''' at the start of year 1, not as an empty value.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private birthdateField As Date
        
        ''' <summary>
        ''' String fields default to Nothing, not to an empty string, when their element is absent.
        ''' Code reading captain or any later String property must allow for Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private captainField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private collegeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private extra1Field As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private extra2Field As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private faceofftotalField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private faceoffwinField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private firstnameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private heightField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private hitsField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private hitsTakenField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private idField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private isHomeTeamField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private isTransferCardField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private jersey2nrField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private jerseynrField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lastnameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lineField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private nationField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private penaltiesField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pimField As Integer
        
        ''' <summary>
        ''' Declared as Object, so the runtime type of the stored value decides what is written.
        ''' That type has to be in the class's KnownType list, and readers must cast it explicitly
        ''' under Option Strict.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private playerdataField As Object
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private positionField As String
        
        ''' <summary>
        ''' Stored exactly as assigned. Nothing in this class computes it from goals, assists or any
        ''' other member.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ptsValueField As Double
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private savesField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private shootsField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private shotsField As Integer
        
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
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private sogOnGRField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private spielerpassNrField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private starRankingField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private weightField As Integer
        
        ''' <summary>
        ''' Carries the name of the property whose value just changed. The names are string literals
        ''' inside each setter, so renaming a property without editing its literal leaves listeners
        ''' waiting for a name that is never sent.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Part of IExtensibleDataObject. On read, the data contract serializer parks elements it
        ''' does not recognise here, and on the next write it emits them again. Elements this class
        ''' does not declare are therefore kept when the object goes back to the service.
        ''' </summary>
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                ' Unlike the DataMember setters, this one has no comparison and raises no event.
                ' Assigning Nothing drops any preserved unknown elements, so they are not written
                ' again.
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' DataMember has no Name here, so the property name itself becomes the element name.
        ''' Renaming this property changes the contract, and values from the service would stop
        ''' arriving in it. The serializer calls this setter while deserializing, but the fresh
        ''' object has no handlers attached yet, so that event reaches no one.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AssistsScoredAllPlayoffs() As Integer
            Get
                Return Me.AssistsScoredAllPlayoffsField
            End Get
            Set
                ' Comparing before assigning limits the event to real changes. Setting 4 when the
                ' field holds 4 does nothing, while setting 5 stores it and raises one event with
                ' this property's name. Without the check, a two-way bound control that writes
                ' back the value it just received would trigger another notification.
                If (Me.AssistsScoredAllPlayoffsField.Equals(value) <> True) Then
                    Me.AssistsScoredAllPlayoffsField = value
                    ' The event is raised after the field is written, so a handler that reads the
                    ' property sees the new value.
                    Me.RaisePropertyChanged("AssistsScoredAllPlayoffs")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' No range check is made here or in any numeric setter. A negative count such as -3 is
        ''' stored and announced like any other value.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AssistsScoredAllSeasons() As Integer
            Get
                Return Me.AssistsScoredAllSeasonsField
            End Get
            Set
                If (Me.AssistsScoredAllSeasonsField.Equals(value) <> True) Then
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
            Set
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
            Set
                If (Me.AssistsScoredThisSeasonField.Equals(value) <> True) Then
                    Me.AssistsScoredThisSeasonField = value
                    Me.RaisePropertyChanged("AssistsScoredThisSeason")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Only the duration is held for this streak. No companion total exists, unlike the goal,
        ''' penalty and point streaks.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ColdStreakDuration() As Integer
            Get
                Return Me.ColdStreakDurationField
            End Get
            Set
                If (Me.ColdStreakDurationField.Equals(value) <> True) Then
                    Me.ColdStreakDurationField = value
                    Me.RaisePropertyChanged("ColdStreakDuration")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property GoalScoringDistanceAvg() As Double
            Get
                Return Me.GoalScoringDistanceAvgField
            End Get
            Set
                ' Double.Equals differs from = in two cases. NaN.Equals(NaN) is True, so assigning
                ' NaN over NaN raises nothing, even though NaN = NaN is False. 0.0.Equals(-0.0) is
                ' also True, so assigning -0.0 over 0.0 neither stores the new sign nor raises an
                ' event.
                If (Me.GoalScoringDistanceAvgField.Equals(value) <> True) Then
                    Me.GoalScoringDistanceAvgField = value
                    Me.RaisePropertyChanged("GoalScoringDistanceAvg")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Goal streak duration and goal streak goals are separate properties, each raising its own
        ''' event. A caller updating the streak sets them one at a time, so a listener can briefly
        ''' see the new duration beside the old goal count.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property GoalStreakDuration() As Integer
            Get
                Return Me.GoalStreakDurationField
            End Get
            Set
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
            Set
                If (Me.GoalStreakGoalsField.Equals(value) <> True) Then
                    Me.GoalStreakGoalsField = value
                    Me.RaisePropertyChanged("GoalStreakGoals")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Stored independently of goals and of the season and playoff counters. Nothing here
        ''' recomputes one from another or checks them against each other, so code recording a goal
        ''' must set each counter it wants changed.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property GoalsScoredAllPlayoffs() As Integer
            Get
                Return Me.GoalsScoredAllPlayoffsField
            End Get
            Set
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
            Set
                If (Me.GoalsScoredAllSeasonsField.Equals(value) <> True) Then
                    Me.GoalsScoredAllSeasonsField = value
                    Me.RaisePropertyChanged("GoalsScoredAllSeasons")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' This playoff counter and the all-playoffs counter are not linked. Raising
        ''' GoalsScoredThisPlayoff from 2 to 3 leaves GoalsScoredAllPlayoffs as it was and raises an
        ''' event only for GoalsScoredThisPlayoff.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property GoalsScoredThisPlayoff() As Integer
            Get
                Return Me.GoalsScoredThisPlayoffField
            End Get
            Set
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
            Set
                If (Me.GoalsScoredThisSeasonField.Equals(value) <> True) Then
                    Me.GoalsScoredThisSeasonField = value
                    Me.RaisePropertyChanged("GoalsScoredThisSeason")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Each PIM counter is separate from pim and penalties further down. Setting one raises a
        ''' change only under its own name, so a view that combines them must listen for every name
        ''' it uses.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PIMAllPlayoffs() As Integer
            Get
                Return Me.PIMAllPlayoffsField
            End Get
            Set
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
            Set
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
            Set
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
            Set
                If (Me.PIMThisSeasonField.Equals(value) <> True) Then
                    Me.PIMThisSeasonField = value
                    Me.RaisePropertyChanged("PIMThisSeason")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' No rule ties successes to attempts. Three successes against two attempts is accepted as
        ''' stored.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PShotAttemptsEver() As Integer
            Get
                Return Me.PShotAttemptsEverField
            End Get
            Set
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
            Set
                If (Me.PShotAttemptsThisGameField.Equals(value) <> True) Then
                    Me.PShotAttemptsThisGameField = value
                    Me.RaisePropertyChanged("PShotAttemptsThisGame")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' A success rate built from these values must handle zero attempts itself. With Integer
        ''' operands, 3 \ 0 throws DivideByZeroException, while 3 / 0 yields a Double Infinity and 0
        ''' / 0 yields NaN.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PShotSuccessEver() As Integer
            Get
                Return Me.PShotSuccessEverField
            End Get
            Set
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
            Set
                If (Me.PShotSuccessThisGameField.Equals(value) <> True) Then
                    Me.PShotSuccessThisGameField = value
                    Me.RaisePropertyChanged("PShotSuccessThisGame")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The penalty streak is held as two independent values, duration and PenaltyStreakPIM.
        ''' Updating both raises two separate events, in whatever order the caller assigns them.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PenaltyStreakDuration() As Integer
            Get
                Return Me.PenaltyStreakDurationField
            End Get
            Set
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
            Set
                If (Me.PenaltyStreakPIMField.Equals(value) <> True) Then
                    Me.PenaltyStreakPIMField = value
                    Me.RaisePropertyChanged("PenaltyStreakPIM")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Duration and PointStreakPoints follow the same two-step update as the other streaks.
        ''' Neither setter checks that a zero-length streak also has zero points.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PointStreakDuration() As Integer
            Get
                Return Me.PointStreakDurationField
            End Get
            Set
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
            Set
                If (Me.PointStreakPointsField.Equals(value) <> True) Then
                    Me.PointStreakPointsField = value
                    Me.RaisePropertyChanged("PointStreakPoints")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Held as a whole number. A fractional figure must be rounded or truncated by the caller
        ''' before assignment, because Option Strict rejects an implicit Double-to-Integer
        ''' conversion.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TimeOnIce() As Integer
            Get
                Return Me.TimeOnIceField
            End Get
            Set
                If (Me.TimeOnIceField.Equals(value) <> True) Then
                    Me.TimeOnIceField = value
                    Me.RaisePropertyChanged("TimeOnIce")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The lowercase members from here on follow all the capitalised ones, matching an ordinal
        ''' sort of the names in which every uppercase letter precedes every lowercase one.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property assists() As Integer
            Get
                Return Me.assistsField
            End Get
            Set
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
            Set
                ' Date.Equals compares ticks only and ignores Kind. Assigning a value with the
                ' same tick count but a different Kind, such as Utc over Local, is treated as no
                ' change: the old Kind stays and no event is raised.
                If (Me.birthdateField.Equals(value) <> True) Then
                    Me.birthdateField = value
                    Me.RaisePropertyChanged("birthdate")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property captain() As String
            Get
                Return Me.captainField
            End Get
            Set
                ' Strings are compared by reference, not by text. Assigning the same instance does
                ' nothing, but a new instance with equal text, such as one built by concatenation,
                ' replaces the field and raises an event. Nothing over Nothing is a no-op, while
                ' Nothing over any string raises one event.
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
            Set
                If (Object.ReferenceEquals(Me.collegeField, value) <> True) Then
                    Me.collegeField = value
                    Me.RaisePropertyChanged("college")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' A free-form string. This class attaches no meaning, format or length limit to it or to
        ''' extra2.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property extra1() As String
            Get
                Return Me.extra1Field
            End Get
            Set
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
            Set
                If (Object.ReferenceEquals(Me.extra2Field, value) <> True) Then
                    Me.extra2Field = value
                    Me.RaisePropertyChanged("extra2")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' No relation to faceoffwin is enforced. faceoffwin may be set to 7 while this holds 5,
        ''' which would give a win ratio above 100 percent.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property faceofftotal() As Integer
            Get
                Return Me.faceofftotalField
            End Get
            Set
                If (Me.faceofftotalField.Equals(value) <> True) Then
                    Me.faceofftotalField = value
                    Me.RaisePropertyChanged("faceofftotal")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' With faceofftotal at 0, faceoffwin / faceofftotal on these Integers gives a Double
        ''' Infinity or NaN rather than an exception. Any ratio shown from these two values needs
        ''' its own zero check.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property faceoffwin() As Integer
            Get
                Return Me.faceoffwinField
            End Get
            Set
                If (Me.faceoffwinField.Equals(value) <> True) Then
                    Me.faceoffwinField = value
                    Me.RaisePropertyChanged("faceoffwin")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Names are reference-compared like every String here. Copying values from a freshly
        ''' deserialized player into this one therefore raises events for firstname and lastname
        ''' even when the text has not changed.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property firstname() As String
            Get
                Return Me.firstnameField
            End Get
            Set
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
            Set
                If (Me.goalsField.Equals(value) <> True) Then
                    Me.goalsField = value
                    Me.RaisePropertyChanged("goals")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' A whole number with no unit or range fixed by this class, the same as weight.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property height() As Integer
            Get
                Return Me.heightField
            End Get
            Set
                If (Me.heightField.Equals(value) <> True) Then
                    Me.heightField = value
                    Me.RaisePropertyChanged("height")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' hits and hitsTaken are independent counters. Updating one never touches the other.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property hits() As Integer
            Get
                Return Me.hitsField
            End Get
            Set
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
            Set
                If (Me.hitsTakenField.Equals(value) <> True) Then
                    Me.hitsTakenField = value
                    Me.RaisePropertyChanged("hitsTaken")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Nothing here keeps id unique or non-zero. A player whose id element is absent reads back
        ''' with id 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property id() As Integer
            Get
                Return Me.idField
            End Get
            Set
                If (Me.idField.Equals(value) <> True) Then
                    Me.idField = value
                    Me.RaisePropertyChanged("id")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' An absent element leaves this False, which cannot be told apart from an explicit False.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property isHomeTeam() As Boolean
            Get
                Return Me.isHomeTeamField
            End Get
            Set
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
            Set
                If (Me.isTransferCardField.Equals(value) <> True) Then
                    Me.isTransferCardField = value
                    Me.RaisePropertyChanged("isTransferCard")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Stored independently of jerseynr. Neither value is checked against the other or for
        ''' duplicates across players.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property jersey2nr() As Integer
            Get
                Return Me.jersey2nrField
            End Get
            Set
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
            Set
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
            Set
                If (Object.ReferenceEquals(Me.lastnameField, value) <> True) Then
                    Me.lastnameField = value
                    Me.RaisePropertyChanged("lastname")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Held as text, so any ordering or comparison of line values is by string, and change
        ''' detection follows the reference rule used by every String setter here.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property line() As String
            Get
                Return Me.lineField
            End Get
            Set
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
            Set
                If (Object.ReferenceEquals(Me.nationField, value) <> True) Then
                    Me.nationField = value
                    Me.RaisePropertyChanged("nation")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' penalties and pim are two separate counts. Changing one does not adjust the other, so a
        ''' penalty added with minutes needs two assignments and raises two events.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property penalties() As Integer
            Get
                Return Me.penaltiesField
            End Get
            Set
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
            Set
                If (Me.pimField.Equals(value) <> True) Then
                    Me.pimField = value
                    Me.RaisePropertyChanged("pim")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property playerdata() As Object
            Get
                Return Me.playerdataField
            End Get
            Set
                ' Reference comparison applies to boxed values too. Assigning the Integer 5 twice
                ' boxes it into two different objects, so each assignment replaces the field and
                ' raises an event. Changing the inside of an object already stored here raises
                ' nothing, because the reference stays the same.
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
            Set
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
            Set
                ' Follows the same Double.Equals rules as GoalScoringDistanceAvg: NaN over NaN and
                ' -0.0 over 0.0 are both ignored.
                If (Me.ptsValueField.Equals(value) <> True) Then
                    Me.ptsValueField = value
                    Me.RaisePropertyChanged("ptsValue")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' saves and shotssave exist side by side as separate properties. Setting one never changes
        ''' the other.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property saves() As Integer
            Get
                Return Me.savesField
            End Get
            Set
                If (Me.savesField.Equals(value) <> True) Then
                    Me.savesField = value
                    Me.RaisePropertyChanged("saves")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Declared as an Integer, so any whole number is accepted and change detection is by
        ''' value.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property shoots() As Integer
            Get
                Return Me.shootsField
            End Get
            Set
                If (Me.shootsField.Equals(value) <> True) Then
                    Me.shootsField = value
                    Me.RaisePropertyChanged("shoots")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' shots, shotsmissed, shotsagainst and the blocked-shot counters are all stored
        ''' separately. No total is derived from them, and no check keeps shotsmissed at or below
        ''' shots.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property shots() As Integer
            Get
                Return Me.shotsField
            End Get
            Set
                If (Me.shotsField.Equals(value) <> True) Then
                    Me.shotsField = value
                    Me.RaisePropertyChanged("shots")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' shotsBlockedAsDefender and shotsBlockedByDefender are two distinct counts. Assigning one
        ''' never affects the other.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property shotsBlockedAsDefender() As Integer
            Get
                Return Me.shotsBlockedAsDefenderField
            End Get
            Set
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
            Set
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
            Set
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
            Set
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
            Set
                If (Me.shotssaveField.Equals(value) <> True) Then
                    Me.shotssaveField = value
                    Me.RaisePropertyChanged("shotssave")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' An independent Integer counter like the shot counts above. No other property reads or
        ''' updates it.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property sogOnGR() As Integer
            Get
                Return Me.sogOnGRField
            End Get
            Set
                If (Me.sogOnGRField.Equals(value) <> True) Then
                    Me.sogOnGRField = value
                    Me.RaisePropertyChanged("sogOnGR")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property spielerpassNr() As String
            Get
                Return Me.spielerpassNrField
            End Get
            Set
                ' Kept as a String rather than a number, so leading zeros and letters survive
                ' unchanged. The setter compares it by reference like the other strings.
                If (Object.ReferenceEquals(Me.spielerpassNrField, value) <> True) Then
                    Me.spielerpassNrField = value
                    Me.RaisePropertyChanged("spielerpassNr")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Any Integer is accepted, including 0, which is also what an absent element yields.
        ''' Nothing here checks it against other players' rankings.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property starRanking() As Integer
            Get
                Return Me.starRankingField
            End Get
            Set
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
            Set
                If (Me.weightField.Equals(value) <> True) Then
                    Me.weightField = value
                    Me.RaisePropertyChanged("weight")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Protected so a derived class can announce changes to its own members through the same
        ''' event. A name that matches no property is passed on unchanged, and listeners receive
        ''' whatever string is given.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when no handler is attached, so no Nothing check is needed.
            ' Handlers run synchronously before the setter returns, so an exception thrown by a
            ' handler surfaces from the property assignment after the field has already changed.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
