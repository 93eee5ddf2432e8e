' Defines a data contract that carries one team's game figures between this client and a WCF
' service, under the contract name clsTeam in the LOSwebservice data contract namespace. Each
' value sits in a private backing field and is exposed through a DataMember property. The
' DataContractSerializer reads and writes through those properties, while the fields hold the
' state. Every setter compares the incoming value with the stored one and, only when they differ,
' stores it and calls RaisePropertyChanged with the property's own name, which raises
' PropertyChanged for bindings or other listeners. ExtensionData keeps incoming XML members that
' the contract does not know, so they survive a read-and-write round trip.
Option Strict On
Option Explicit On


Namespace zennevik2SYTAVIO
    
    ''' <summary>
    ''' The serializer matches the element by the DataContract name and namespace, so both must
    ''' match what the service sends. Serializable also allows formatter-based serialization of the
    ''' fields. DebuggerStepThrough makes the debugger step over these members instead of into them.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsTeam", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice"),  _
     System.SerializableAttribute()>  _
    Public Class clsTeam
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' NonSerialized keeps unknown-member data out of formatter-based serialization. It still
        ''' travels through the DataContractSerializer, which reaches it via the
        ''' IExtensibleDataObject interface and the ExtensionData property.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets formatter-based deserialization accept data that lacks this field,
        ''' leaving it at its default. The same attribute is on every backing field below, so any of
        ''' them may be missing. For the DataContractSerializer, DataMember members are optional by
        ''' default as well, so an absent Integer reads as 0 and an absent String reads as Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FaceoffOppDefZoneField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FaceoffOppNeutralZoneField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FaceoffOppOffZoneField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FaceoffOppTotalField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FaceoffSuccessDefZoneField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FaceoffSuccessNeutralZoneField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FaceoffSuccessOffZoneField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FaceoffSuccessTotalField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PIMPer1Field As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PIMPer2Field As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PIMPer3Field As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PIMPer4Field As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PIMPerOVTField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PIMTotalField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PowerPlayOppField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PowerplaySuccessField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ShorthandedOppField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ShorthandedSuccessField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TimeNotScoredField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TimeNotScoredSeasonField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TimeOnPowerplayField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TimeOnPowerplaySeasonField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TimeTillPowerplaySuccessAvgField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private colorBGblueField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private colorBGgreenField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private colorBGredField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private colorFGblueField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private colorFGgreenField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private colorFGredField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private divisionIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private durationSinceLastShotOnGoalSekField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsPer1Field As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsPer2Field As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsPer3Field As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsPer4Field As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsPerOVTField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsTotalField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsgwsField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private icingsCommittedField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private isHomeTeamField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private offsidesCommittedField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private shotsOnGoalGWSField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private shotsOnGoalInLast20MinutesCSVField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private shotsOnGoalPer1Field As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private shotsOnGoalPer2Field As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private shotsOnGoalPer3Field As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private shotsOnGoalPer4Field As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private shotsOnGoalPerOVTField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private shotsOnGoalTotalField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private teamNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private teamNameInternationalField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private teamSeasonIdField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private teamShortNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private teamidField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private timeInDefensiveZoneInMilliSecField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private timeInNeutralZoneInMilliSecField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private timeInOffensiveZoneInMilliSecField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private timeLeadingField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private timeTiedField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private timeTrailingField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private timeoutTakenAtField As Integer
        
        ''' <summary>
        ''' Browsable(false) hides this from property grids. The serializer fills it with any
        ''' incoming elements it cannot map to a DataMember, and writes them out again when this
        ''' object is serialized, so extra members from the service are not dropped. Replacing or
        ''' clearing it loses those elements, and unlike the other properties, setting it raises no
        ''' change notification.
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
        ''' Every Integer property below works by value. If the field holds 5 and 5 is assigned,
        ''' Equals returns True, nothing is stored and no event fires. Assigning 6 stores it and
        ''' raises PropertyChanged with the name FaceoffOppDefZone.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property FaceoffOppDefZone() As Integer
            Get
                Return Me.FaceoffOppDefZoneField
            End Get
            Set
                ' Comparing Equals with True through <> is the same as Not Equals. This guard
                ' suppresses redundant notifications, so listeners only hear about real changes.
                If (Me.FaceoffOppDefZoneField.Equals(value) <> true) Then
                    Me.FaceoffOppDefZoneField = value
                    ' The field is updated before the event is raised, so a handler that reads
                    ' FaceoffOppDefZone sees the new value.
                    Me.RaisePropertyChanged("FaceoffOppDefZone")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' DataMember uses the property name as the XML element name by default, so the wire name
        ''' is exactly FaceoffOppNeutralZone, case included. Renaming the property therefore changes
        ''' the contract.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property FaceoffOppNeutralZone() As Integer
            Get
                Return Me.FaceoffOppNeutralZoneField
            End Get
            Set
                If (Me.FaceoffOppNeutralZoneField.Equals(value) <> true) Then
                    Me.FaceoffOppNeutralZoneField = value
                    Me.RaisePropertyChanged("FaceoffOppNeutralZone")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' No code here ties the zone values to FaceoffOppTotal. Setting this to 4 neither updates
        ''' the total nor raises a notification for it.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property FaceoffOppOffZone() As Integer
            Get
                Return Me.FaceoffOppOffZoneField
            End Get
            Set
                If (Me.FaceoffOppOffZoneField.Equals(value) <> true) Then
                    Me.FaceoffOppOffZoneField = value
                    Me.RaisePropertyChanged("FaceoffOppOffZone")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Holds whatever total the service sends and is not computed from the three zone
        ''' properties. A caller that wants all four consistent must set all four.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property FaceoffOppTotal() As Integer
            Get
                Return Me.FaceoffOppTotalField
            End Get
            Set
                If (Me.FaceoffOppTotalField.Equals(value) <> true) Then
                    Me.FaceoffOppTotalField = value
                    Me.RaisePropertyChanged("FaceoffOppTotal")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Nothing checks that a success count stays at or below the matching opportunity count.
        ''' Any Int32, including a negative one, is stored as given.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property FaceoffSuccessDefZone() As Integer
            Get
                Return Me.FaceoffSuccessDefZoneField
            End Get
            Set
                If (Me.FaceoffSuccessDefZoneField.Equals(value) <> true) Then
                    Me.FaceoffSuccessDefZoneField = value
                    Me.RaisePropertyChanged("FaceoffSuccessDefZone")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The string passed to RaisePropertyChanged is a literal copy of the property name.
        ''' Listeners match on it, so it has to be edited together with any rename, or notifications
        ''' will carry a name that no property has.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property FaceoffSuccessNeutralZone() As Integer
            Get
                Return Me.FaceoffSuccessNeutralZoneField
            End Get
            Set
                If (Me.FaceoffSuccessNeutralZoneField.Equals(value) <> true) Then
                    Me.FaceoffSuccessNeutralZoneField = value
                    Me.RaisePropertyChanged("FaceoffSuccessNeutralZone")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The serializer sets this through the setter during deserialization, so the guard and the
        ''' notification run then too. On a new object with no handlers attached, raising the event
        ''' reaches no one.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property FaceoffSuccessOffZone() As Integer
            Get
                Return Me.FaceoffSuccessOffZoneField
            End Get
            Set
                If (Me.FaceoffSuccessOffZoneField.Equals(value) <> true) Then
                    Me.FaceoffSuccessOffZoneField = value
                    Me.RaisePropertyChanged("FaceoffSuccessOffZone")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Members without an Order are serialized in ordinal alphabetical order, so uppercase
        ''' names such as this one come before lowercase ones such as colorBGblue on the wire. The
        ''' field order in this class follows that same sequence.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property FaceoffSuccessTotal() As Integer
            Get
                Return Me.FaceoffSuccessTotalField
            End Get
            Set
                If (Me.FaceoffSuccessTotalField.Equals(value) <> true) Then
                    Me.FaceoffSuccessTotalField = value
                    Me.RaisePropertyChanged("FaceoffSuccessTotal")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' PIMPer1 through PIMPer4, PIMPerOVT and PIMTotal are six independent values, and no
        ''' member derives PIMTotal from the others. For example, setting PIMPer1 to 2 and PIMPer2
        ''' to 4 leaves PIMTotal at whatever was last assigned to it.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PIMPer1() As Integer
            Get
                Return Me.PIMPer1Field
            End Get
            Set
                If (Me.PIMPer1Field.Equals(value) <> true) Then
                    Me.PIMPer1Field = value
                    Me.RaisePropertyChanged("PIMPer1")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PIMPer2() As Integer
            Get
                Return Me.PIMPer2Field
            End Get
            Set
                If (Me.PIMPer2Field.Equals(value) <> true) Then
                    Me.PIMPer2Field = value
                    Me.RaisePropertyChanged("PIMPer2")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PIMPer3() As Integer
            Get
                Return Me.PIMPer3Field
            End Get
            Set
                If (Me.PIMPer3Field.Equals(value) <> true) Then
                    Me.PIMPer3Field = value
                    Me.RaisePropertyChanged("PIMPer3")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' After deserialization, a 0 here cannot be told apart from an absent element, because a
        ''' missing member leaves the field at its Integer default of 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PIMPer4() As Integer
            Get
                Return Me.PIMPer4Field
            End Get
            Set
                If (Me.PIMPer4Field.Equals(value) <> true) Then
                    Me.PIMPer4Field = value
                    Me.RaisePropertyChanged("PIMPer4")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Assigning the same value twice raises PropertyChanged only once. The first call changes
        ''' the field; the second finds Equals True and returns without notifying.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PIMPerOVT() As Integer
            Get
                Return Me.PIMPerOVTField
            End Get
            Set
                If (Me.PIMPerOVTField.Equals(value) <> true) Then
                    Me.PIMPerOVTField = value
                    Me.RaisePropertyChanged("PIMPerOVT")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' When serialized, this is written even when it is 0, because DataMember leaves
        ''' EmitDefaultValue at True. The receiver therefore sees an explicit 0 rather than a
        ''' missing element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PIMTotal() As Integer
            Get
                Return Me.PIMTotalField
            End Get
            Set
                If (Me.PIMTotalField.Equals(value) <> true) Then
                    Me.PIMTotalField = value
                    Me.RaisePropertyChanged("PIMTotal")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The wire name keeps the capital P in Play, while the neighbouring PowerplaySuccess uses
        ''' a lowercase p. Each must match the service's element name exactly, since name matching
        ''' is case-sensitive.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PowerPlayOpp() As Integer
            Get
                Return Me.PowerPlayOppField
            End Get
            Set
                If (Me.PowerPlayOppField.Equals(value) <> true) Then
                    Me.PowerPlayOppField = value
                    Me.RaisePropertyChanged("PowerPlayOpp")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' No ratio is calculated here. A caller that derives a rate from PowerplaySuccess and
        ''' PowerPlayOpp must guard against PowerPlayOpp being 0, for example 0 successes out of 0
        ''' opportunities.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PowerplaySuccess() As Integer
            Get
                Return Me.PowerplaySuccessField
            End Get
            Set
                If (Me.PowerplaySuccessField.Equals(value) <> true) Then
                    Me.PowerplaySuccessField = value
                    Me.RaisePropertyChanged("PowerplaySuccess")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The field change and the event that follows both happen synchronously, on the thread
        ''' that performs the assignment, before the setter returns.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ShorthandedOpp() As Integer
            Get
                Return Me.ShorthandedOppField
            End Get
            Set
                If (Me.ShorthandedOppField.Equals(value) <> true) Then
                    Me.ShorthandedOppField = value
                    Me.RaisePropertyChanged("ShorthandedOpp")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Like the other counts, this accepts any Int32 without clamping, and no member compares
        ''' it with ShorthandedOpp.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ShorthandedSuccess() As Integer
            Get
                Return Me.ShorthandedSuccessField
            End Get
            Set
                If (Me.ShorthandedSuccessField.Equals(value) <> true) Then
                    Me.ShorthandedSuccessField = value
                    Me.RaisePropertyChanged("ShorthandedSuccess")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Nothing in the class fixes the unit of this Integer; it is passed through exactly as
        ''' received. Its season counterpart is a separate member, so updating one never changes the
        ''' other.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TimeNotScored() As Integer
            Get
                Return Me.TimeNotScoredField
            End Get
            Set
                If (Me.TimeNotScoredField.Equals(value) <> true) Then
                    Me.TimeNotScoredField = value
                    Me.RaisePropertyChanged("TimeNotScored")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TimeNotScoredSeason() As Integer
            Get
                Return Me.TimeNotScoredSeasonField
            End Get
            Set
                If (Me.TimeNotScoredSeasonField.Equals(value) <> true) Then
                    Me.TimeNotScoredSeasonField = value
                    Me.RaisePropertyChanged("TimeNotScoredSeason")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' TimeOnPowerplay and TimeOnPowerplaySeason are stored independently. Assigning a new game
        ''' value does not add it to the season value.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TimeOnPowerplay() As Integer
            Get
                Return Me.TimeOnPowerplayField
            End Get
            Set
                If (Me.TimeOnPowerplayField.Equals(value) <> true) Then
                    Me.TimeOnPowerplayField = value
                    Me.RaisePropertyChanged("TimeOnPowerplay")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TimeOnPowerplaySeason() As Integer
            Get
                Return Me.TimeOnPowerplaySeasonField
            End Get
            Set
                If (Me.TimeOnPowerplaySeasonField.Equals(value) <> true) Then
                    Me.TimeOnPowerplaySeasonField = value
                    Me.RaisePropertyChanged("TimeOnPowerplaySeason")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' This class only stores and forwards this Integer and never computes it from any other
        ''' member. Any fractional part has to be dealt with by whoever supplies the value.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TimeTillPowerplaySuccessAvg() As Integer
            Get
                Return Me.TimeTillPowerplaySuccessAvgField
            End Get
            Set
                If (Me.TimeTillPowerplaySuccessAvgField.Equals(value) <> true) Then
                    Me.TimeTillPowerplaySuccessAvgField = value
                    Me.RaisePropertyChanged("TimeTillPowerplaySuccessAvg")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The six color members hold separate components and have no range check, so a value such
        ''' as 300 or -1 is stored and notified unchanged. Any consumer that builds a color from
        ''' them must handle values outside whatever range it expects.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property colorBGblue() As Integer
            Get
                Return Me.colorBGblueField
            End Get
            Set
                If (Me.colorBGblueField.Equals(value) <> true) Then
                    Me.colorBGblueField = value
                    Me.RaisePropertyChanged("colorBGblue")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property colorBGgreen() As Integer
            Get
                Return Me.colorBGgreenField
            End Get
            Set
                If (Me.colorBGgreenField.Equals(value) <> true) Then
                    Me.colorBGgreenField = value
                    Me.RaisePropertyChanged("colorBGgreen")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Each component raises its own notification. Changing the background from 10, 20, 30 to
        ''' 10, 25, 40 (red, green, blue) through three assignments gives two PropertyChanged
        ''' events, for green and blue; red is skipped because its value is equal.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property colorBGred() As Integer
            Get
                Return Me.colorBGredField
            End Get
            Set
                If (Me.colorBGredField.Equals(value) <> true) Then
                    Me.colorBGredField = value
                    Me.RaisePropertyChanged("colorBGred")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The foreground components mirror the background ones in their own three fields, and
        ''' nothing links the two sets.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property colorFGblue() As Integer
            Get
                Return Me.colorFGblueField
            End Get
            Set
                If (Me.colorFGblueField.Equals(value) <> true) Then
                    Me.colorFGblueField = value
                    Me.RaisePropertyChanged("colorFGblue")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property colorFGgreen() As Integer
            Get
                Return Me.colorFGgreenField
            End Get
            Set
                If (Me.colorFGgreenField.Equals(value) <> true) Then
                    Me.colorFGgreenField = value
                    Me.RaisePropertyChanged("colorFGgreen")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property colorFGred() As Integer
            Get
                Return Me.colorFGredField
            End Get
            Set
                If (Me.colorFGredField.Equals(value) <> true) Then
                    Me.colorFGredField = value
                    Me.RaisePropertyChanged("colorFGred")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Unlike teamid and teamSeasonId, which are Strings compared by reference, this identifier
        ''' is an Integer compared by value in its setter.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property divisionID() As Integer
            Get
                Return Me.divisionIDField
            End Get
            Set
                If (Me.divisionIDField.Equals(value) <> true) Then
                    Me.divisionIDField = value
                    Me.RaisePropertyChanged("divisionID")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The class does no timing of its own, so this value stays fixed between assignments and
        ''' does not advance as time passes.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property durationSinceLastShotOnGoalSek() As Integer
            Get
                Return Me.durationSinceLastShotOnGoalSekField
            End Get
            Set
                If (Me.durationSinceLastShotOnGoalSekField.Equals(value) <> true) Then
                    Me.durationSinceLastShotOnGoalSekField = value
                    Me.RaisePropertyChanged("durationSinceLastShotOnGoalSek")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' goalsPer1 to goalsPer4, goalsPerOVT, goalsgws and goalsTotal are seven independent
        ''' fields. After setting goalsPer1 to 1 and goalsPer2 to 2, goalsTotal still holds its
        ''' previous value until it is set directly.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalsPer1() As Integer
            Get
                Return Me.goalsPer1Field
            End Get
            Set
                If (Me.goalsPer1Field.Equals(value) <> true) Then
                    Me.goalsPer1Field = value
                    Me.RaisePropertyChanged("goalsPer1")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalsPer2() As Integer
            Get
                Return Me.goalsPer2Field
            End Get
            Set
                If (Me.goalsPer2Field.Equals(value) <> true) Then
                    Me.goalsPer2Field = value
                    Me.RaisePropertyChanged("goalsPer2")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalsPer3() As Integer
            Get
                Return Me.goalsPer3Field
            End Get
            Set
                If (Me.goalsPer3Field.Equals(value) <> true) Then
                    Me.goalsPer3Field = value
                    Me.RaisePropertyChanged("goalsPer3")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalsPer4() As Integer
            Get
                Return Me.goalsPer4Field
            End Get
            Set
                If (Me.goalsPer4Field.Equals(value) <> true) Then
                    Me.goalsPer4Field = value
                    Me.RaisePropertyChanged("goalsPer4")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalsPerOVT() As Integer
            Get
                Return Me.goalsPerOVTField
            End Get
            Set
                If (Me.goalsPerOVTField.Equals(value) <> true) Then
                    Me.goalsPerOVTField = value
                    Me.RaisePropertyChanged("goalsPerOVT")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalsTotal() As Integer
            Get
                Return Me.goalsTotalField
            End Get
            Set
                If (Me.goalsTotalField.Equals(value) <> true) Then
                    Me.goalsTotalField = value
                    Me.RaisePropertyChanged("goalsTotal")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' This element name is all lowercase (goalsgws), while the related shots member is spelled
        ''' shotsOnGoalGWS. Because matching is case-sensitive, both spellings must be kept exactly
        ''' as they are.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalsgws() As Integer
            Get
                Return Me.goalsgwsField
            End Get
            Set
                If (Me.goalsgwsField.Equals(value) <> true) Then
                    Me.goalsgwsField = value
                    Me.RaisePropertyChanged("goalsgws")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' From here on, the setters wrap value in CType to its own declared type. With Option
        ''' Strict On this is a same-type conversion that changes nothing at run time, so these
        ''' setters behave exactly like the ones above.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property icingsCommitted() As Integer
            Get
                Return Me.icingsCommittedField
            End Get
            Set
                If (Me.icingsCommittedField.Equals(value) <> true) Then
                    Me.icingsCommittedField = CType(value,Integer)
                    Me.RaisePropertyChanged("icingsCommitted")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Boolean Equals works the same way as the Integer checks: True assigned over True is
        ''' ignored, while changing False to True stores the value and raises isHomeTeam. An absent
        ''' element leaves the field False, so a missing flag and an explicit False look alike.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property isHomeTeam() As Boolean
            Get
                Return Me.isHomeTeamField
            End Get
            Set
                If (Me.isHomeTeamField.Equals(value) <> true) Then
                    Me.isHomeTeamField = CType(value,Boolean)
                    Me.RaisePropertyChanged("isHomeTeam")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property offsidesCommitted() As Integer
            Get
                Return Me.offsidesCommittedField
            End Get
            Set
                If (Me.offsidesCommittedField.Equals(value) <> true) Then
                    Me.offsidesCommittedField = CType(value,Integer)
                    Me.RaisePropertyChanged("offsidesCommitted")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property shotsOnGoalGWS() As Integer
            Get
                Return Me.shotsOnGoalGWSField
            End Get
            Set
                If (Me.shotsOnGoalGWSField.Equals(value) <> true) Then
                    Me.shotsOnGoalGWSField = CType(value,Integer)
                    Me.RaisePropertyChanged("shotsOnGoalGWS")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' String setters compare with ReferenceEquals, not by text. Assigning a different String
        ''' instance with the same characters still counts as a change and raises the event, while
        ''' assigning Nothing over Nothing does not. The text is kept exactly as received; nothing
        ''' here splits or checks it.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property shotsOnGoalInLast20MinutesCSV() As String
            Get
                Return Me.shotsOnGoalInLast20MinutesCSVField
            End Get
            Set
                If (Object.ReferenceEquals(Me.shotsOnGoalInLast20MinutesCSVField, value) <> true) Then
                    Me.shotsOnGoalInLast20MinutesCSVField = CType(value,String)
                    Me.RaisePropertyChanged("shotsOnGoalInLast20MinutesCSV")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The per-period shots members, like the goals members, are not summed into
        ''' shotsOnGoalTotal anywhere in this class.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property shotsOnGoalPer1() As Integer
            Get
                Return Me.shotsOnGoalPer1Field
            End Get
            Set
                If (Me.shotsOnGoalPer1Field.Equals(value) <> true) Then
                    Me.shotsOnGoalPer1Field = CType(value,Integer)
                    Me.RaisePropertyChanged("shotsOnGoalPer1")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property shotsOnGoalPer2() As Integer
            Get
                Return Me.shotsOnGoalPer2Field
            End Get
            Set
                If (Me.shotsOnGoalPer2Field.Equals(value) <> true) Then
                    Me.shotsOnGoalPer2Field = CType(value,Integer)
                    Me.RaisePropertyChanged("shotsOnGoalPer2")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property shotsOnGoalPer3() As Integer
            Get
                Return Me.shotsOnGoalPer3Field
            End Get
            Set
                If (Me.shotsOnGoalPer3Field.Equals(value) <> true) Then
                    Me.shotsOnGoalPer3Field = CType(value,Integer)
                    Me.RaisePropertyChanged("shotsOnGoalPer3")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property shotsOnGoalPer4() As Integer
            Get
                Return Me.shotsOnGoalPer4Field
            End Get
            Set
                If (Me.shotsOnGoalPer4Field.Equals(value) <> true) Then
                    Me.shotsOnGoalPer4Field = CType(value,Integer)
                    Me.RaisePropertyChanged("shotsOnGoalPer4")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property shotsOnGoalPerOVT() As Integer
            Get
                Return Me.shotsOnGoalPerOVTField
            End Get
            Set
                If (Me.shotsOnGoalPerOVTField.Equals(value) <> true) Then
                    Me.shotsOnGoalPerOVTField = CType(value,Integer)
                    Me.RaisePropertyChanged("shotsOnGoalPerOVT")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property shotsOnGoalTotal() As Integer
            Get
                Return Me.shotsOnGoalTotalField
            End Get
            Set
                If (Me.shotsOnGoalTotalField.Equals(value) <> true) Then
                    Me.shotsOnGoalTotalField = CType(value,Integer)
                    Me.RaisePropertyChanged("shotsOnGoalTotal")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' This may be Nothing if the service omitted it, so callers must check before calling
        ''' String methods on it. Because the guard compares references, setting teamName to a copy
        ''' of the current name that was built at run time raises teamName even though the text is
        ''' unchanged.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property teamName() As String
            Get
                Return Me.teamNameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.teamNameField, value) <> true) Then
                    Me.teamNameField = CType(value,String)
                    Me.RaisePropertyChanged("teamName")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Stored independently of teamName. Nothing falls back from one to the other when either
        ''' is Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property teamNameInternational() As String
            Get
                Return Me.teamNameInternationalField
            End Get
            Set
                If (Object.ReferenceEquals(Me.teamNameInternationalField, value) <> true) Then
                    Me.teamNameInternationalField = CType(value,String)
                    Me.RaisePropertyChanged("teamNameInternational")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Kept as a String, so characters such as leading zeros are preserved exactly as sent.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property teamSeasonId() As String
            Get
                Return Me.teamSeasonIdField
            End Get
            Set
                If (Object.ReferenceEquals(Me.teamSeasonIdField, value) <> true) Then
                    Me.teamSeasonIdField = CType(value,String)
                    Me.RaisePropertyChanged("teamSeasonId")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Any length is accepted; the setter does no trimming or truncation.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property teamShortName() As String
            Get
                Return Me.teamShortNameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.teamShortNameField, value) <> true) Then
                    Me.teamShortNameField = CType(value,String)
                    Me.RaisePropertyChanged("teamShortName")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The setter's reference check says nothing about whether two ids hold the same
        ''' characters. Code that compares teams by id needs a text comparison, not this guard.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property teamid() As String
            Get
                Return Me.teamidField
            End Get
            Set
                If (Object.ReferenceEquals(Me.teamidField, value) <> true) Then
                    Me.teamidField = CType(value,String)
                    Me.RaisePropertyChanged("teamid")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' An Int32 holds at most 2,147,483,647, which, read as milliseconds, is about 24.8 days. A
        ''' larger number in the incoming XML makes deserialization fail rather than wrap around.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property timeInDefensiveZoneInMilliSec() As Integer
            Get
                Return Me.timeInDefensiveZoneInMilliSecField
            End Get
            Set
                If (Me.timeInDefensiveZoneInMilliSecField.Equals(value) <> true) Then
                    Me.timeInDefensiveZoneInMilliSecField = CType(value,Integer)
                    Me.RaisePropertyChanged("timeInDefensiveZoneInMilliSec")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The three zone times are independent. Their sum is neither stored nor checked against
        ''' anything.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property timeInNeutralZoneInMilliSec() As Integer
            Get
                Return Me.timeInNeutralZoneInMilliSecField
            End Get
            Set
                If (Me.timeInNeutralZoneInMilliSecField.Equals(value) <> true) Then
                    Me.timeInNeutralZoneInMilliSecField = CType(value,Integer)
                    Me.RaisePropertyChanged("timeInNeutralZoneInMilliSec")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property timeInOffensiveZoneInMilliSec() As Integer
            Get
                Return Me.timeInOffensiveZoneInMilliSecField
            End Get
            Set
                If (Me.timeInOffensiveZoneInMilliSecField.Equals(value) <> true) Then
                    Me.timeInOffensiveZoneInMilliSecField = CType(value,Integer)
                    Me.RaisePropertyChanged("timeInOffensiveZoneInMilliSec")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' timeLeading, timeTied and timeTrailing are separate stored values, and no code keeps
        ''' their sum fixed. Setting one leaves the other two unchanged and sends a notification
        ''' only for the one that was set.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property timeLeading() As Integer
            Get
                Return Me.timeLeadingField
            End Get
            Set
                If (Me.timeLeadingField.Equals(value) <> true) Then
                    Me.timeLeadingField = CType(value,Integer)
                    Me.RaisePropertyChanged("timeLeading")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property timeTied() As Integer
            Get
                Return Me.timeTiedField
            End Get
            Set
                If (Me.timeTiedField.Equals(value) <> true) Then
                    Me.timeTiedField = CType(value,Integer)
                    Me.RaisePropertyChanged("timeTied")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property timeTrailing() As Integer
            Get
                Return Me.timeTrailingField
            End Get
            Set
                If (Me.timeTrailingField.Equals(value) <> true) Then
                    Me.timeTrailingField = CType(value,Integer)
                    Me.RaisePropertyChanged("timeTrailing")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' This holds a single Integer, and only the most recent differing assignment is kept and
        ''' announced.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property timeoutTakenAt() As Integer
            Get
                Return Me.timeoutTakenAtField
            End Get
            Set
                If (Me.timeoutTakenAtField.Equals(value) <> true) Then
                    Me.timeoutTakenAtField = CType(value,Integer)
                    Me.RaisePropertyChanged("timeoutTakenAt")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Declared through INotifyPropertyChanged so that bindings can find it. Handlers receive
        ''' this object as the sender and the changed member's name in
        ''' PropertyChangedEventArgs.PropertyName.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Every setter calls this after storing a changed value. RaiseEvent does nothing when no
        ''' handler is attached, so an object without listeners only allocates the event args. The
        ''' method is Protected, so a derived class can raise notifications for its own members. The
        ''' name is passed on as given, even if it matches no property.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
