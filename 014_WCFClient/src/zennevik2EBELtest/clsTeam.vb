' Holds one team's statistics and identity values as exchanged with a WCF service, read and
' written by the DataContractSerializer under a fixed contract name and namespace. Each value
' lives in a private backing field and is exposed through a property marked as a data member, so
' the serializer reads the getters when writing a message and uses the setters when filling an
' object from a reply. Every setter compares the incoming value with the stored one and, only when
' they differ, stores it and then raises PropertyChanged through one shared helper, which keeps
' bound UI in step. Elements the contract does not know are kept in ExtensionData, so a received
' object can be sent back without losing them. The class computes nothing itself: totals,
' per-period values, averages and colour parts are independent numbers taken exactly as received.
Namespace zennevik2EBELtest
    
    ''' <summary>
    ''' The contract name and namespace in DataContractAttribute, not the Visual Basic class or
    ''' namespace names, are what the serializer matches against the XML. If either string changes,
    ''' the service's elements are no longer recognised and the members arrive at their defaults.
    ''' Serializable lets the type also pass through the older formatters, which work on the fields
    ''' rather than the properties. DebuggerStepThrough makes the debugger step over these accessors
    ''' instead of into them.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsTeam", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice"),  _
     Serializable()>  _
    Public Class clsTeam
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' NonSerialized makes the formatters that honour Serializable skip the extension data.
        ''' Unknown elements therefore survive only the DataContractSerializer path, which reaches
        ''' them through the ExtensionData property.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField tells the Serializable formatters that a stream lacking this field is
        ''' still valid and leaves the field at 0. Every backing field below carries the same
        ''' attribute, so an older stream missing any of them deserializes with defaults instead of
        ''' failing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FaceoffOppDefZoneField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FaceoffOppNeutralZoneField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FaceoffOppOffZoneField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FaceoffOppTotalField As Integer
        
        ''' <summary>
        ''' The Success counters are stored apart from the matching Opp counters. Nothing here
        ''' checks that a success count stays at or below its opportunity count, or that the three
        ''' zone values add up to the Total field.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FaceoffSuccessDefZoneField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FaceoffSuccessNeutralZoneField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FaceoffSuccessOffZoneField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FaceoffSuccessTotalField As Integer
        
        ''' <summary>
        ''' Per-period values run from 1 to 4, plus an OVT slot and a separate Total. Because the
        ''' Total is its own field, PIMPer1 = 2 and PIMPer2 = 4 leave PIMTotal at whatever the
        ''' sender supplied, not 6.
        ''' </summary>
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
        
        ''' <summary>
        ''' PowerPlayOpp and PowerplaySuccess differ in letter case, and the serialized element
        ''' names copy that case exactly. The two spellings are therefore not interchangeable when
        ''' the XML is matched.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PowerPlayOppField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PowerplaySuccessField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ShorthandedOppField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ShorthandedSuccessField As Integer
        
        ''' <summary>
        ''' The time fields in this group carry no unit anywhere in the code. They are plain Integer
        ''' values passed through unchanged.
        ''' </summary>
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
        
        ''' <summary>
        ''' The six colour components are full Integer fields with no range limit. A received 300 or
        ''' -1 is stored as is, and nothing here clamps it to the 0 to 255 range of a colour
        ''' channel.
        ''' </summary>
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
        
        ''' <summary>
        ''' Boolean defaults to False, so an incoming message that omits this element cannot be told
        ''' apart here from one that states False.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private isHomeTeamField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private offsidesCommittedField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private shotsOnGoalGWSField As Integer
        
        ''' <summary>
        ''' The whole value is kept as one String. This class neither splits nor checks the text, so
        ''' any parsing into separate numbers happens in the caller, and the field stays Nothing
        ''' when the element was absent.
        ''' </summary>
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
        
        ''' <summary>
        ''' String fields left out of a message stay Nothing rather than becoming an empty string,
        ''' so code that formats or compares them can receive Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private teamNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private teamNameInternationalField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private teamSeasonIdField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private teamShortNameField As String
        
        ''' <summary>
        ''' teamid is a String, unlike divisionID, which is an Integer. It is therefore stored and
        ''' compared as text; a value such as 007 keeps its leading zeros.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private teamidField As String
        
        ''' <summary>
        ''' By their names these zone times are milliseconds in an Integer. The largest value,
        ''' 2,147,483,647, is roughly 596 hours, and any negative or oversized input is stored
        ''' without checks.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private timeInDefensiveZoneInMilliSecField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private timeInNeutralZoneInMilliSecField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private timeInOffensiveZoneInMilliSecField As Integer
        
        ''' <summary>
        ''' timeLeading, timeTied and timeTrailing are independent fields. The class does not
        ''' require them to add up to any game length.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private timeLeadingField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private timeTiedField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private timeTrailingField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private timeoutTakenAtField As Integer
        
        ''' <summary>
        ''' Browsable(false) hides this property from designers and property grids. The serializer
        ''' reads and writes it directly, and neither accessor raises a change event.
        ''' </summary>
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                ' Replacing this object discards any unknown elements captured from an earlier
                ' message, so they are not written on the next send.
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A DataMember with no Name or Order uses the property name as the element name. The
        ''' serializer then orders members by ordinal comparison, which puts every name starting
        ''' with an upper-case letter before the lower-case ones. FaceoffOppDefZone therefore comes
        ''' first, and colorBGblue follows TimeTillPowerplaySuccessAvg.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property FaceoffOppDefZone() As Integer
            Get
                Return Me.FaceoffOppDefZoneField
            End Get
            Set
                ' Integer.Equals compares values, so writing the same number again does nothing.
                ' With the field at 5, assigning 5 skips both the store and the event, while
                ' assigning 6 stores 6 and raises FaceoffOppDefZone.
                If (Me.FaceoffOppDefZoneField.Equals(value) <> true) Then
                    Me.FaceoffOppDefZoneField = value
                    ' The field is written before the event fires, so a handler that reads the
                    ' property back already sees the new value.
                    Me.RaisePropertyChanged("FaceoffOppDefZone")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property FaceoffOppNeutralZone() As Integer
            Get
                Return Me.FaceoffOppNeutralZoneField
            End Get
            Set
                If (Me.FaceoffOppNeutralZoneField.Equals(value) <> true) Then
                    Me.FaceoffOppNeutralZoneField = value
                    ' The notified name is a string literal. If the property is renamed and this
                    ' string is not, bindings listening for the new name will not refresh.
                    Me.RaisePropertyChanged("FaceoffOppNeutralZone")
                End If
            End Set
        End Property
        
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
        ''' When a success count and its opportunity count are both updated, a handler computing a
        ''' rate from them receives two separate events. Between those events the pair can be out of
        ''' step, for example 7 successes against the previous 5 opportunities.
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
        ''' Each setter raises only its own property name. A listener bound to PIMTotal is therefore
        ''' not told when PIMPer1 changes, and it sees a new total only when that field is assigned
        ''' itself.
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
        ''' In the ordinal member order, PowerPlayOpp comes before PowerplaySuccess because
        ''' upper-case P sorts before lower-case p. Changing the case of either name would move it
        ''' in the serialized sequence.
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
        ''' TimeNotScored and TimeNotScoredSeason are set separately. Neither is derived from the
        ''' other, so one can change while the other stays stale.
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
        ''' Despite the Avg in its name, this is a received Integer and no averaging happens here.
        ''' The value cannot hold a fraction.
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
        ''' The background and foreground colours are six separate members, and no colour object is
        ''' built here. A consumer composes them, for example red 255, green 0 and blue 0 for pure
        ''' red. Because each part raises its own event, a handler can see a mix of old and new
        ''' parts partway through an update.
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
        ''' 0 is also the value when the element is missing, so a division numbered 0 cannot be told
        ''' apart here from an absent one.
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
        ''' Stored as received. Nothing in the class advances it over time, so it reflects the
        ''' moment the sender produced it.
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
        
        ''' <summary>
        ''' In the ordinal member order, goalsTotal comes before goalsgws because upper-case T sorts
        ''' before lower-case g.
        ''' </summary>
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
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property icingsCommitted() As Integer
            Get
                Return Me.icingsCommittedField
            End Get
            Set
                If (Me.icingsCommittedField.Equals(value) <> true) Then
                    Me.icingsCommittedField = value
                    Me.RaisePropertyChanged("icingsCommitted")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property isHomeTeam() As Boolean
            Get
                Return Me.isHomeTeamField
            End Get
            Set
                ' Boolean.Equals compares values. Switching True to False raises isHomeTeam once,
                ' and repeating False raises nothing.
                If (Me.isHomeTeamField.Equals(value) <> true) Then
                    Me.isHomeTeamField = value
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
                    Me.offsidesCommittedField = value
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
                    Me.shotsOnGoalGWSField = value
                    Me.RaisePropertyChanged("shotsOnGoalGWS")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property shotsOnGoalInLast20MinutesCSV() As String
            Get
                Return Me.shotsOnGoalInLast20MinutesCSVField
            End Get
            Set
                ' Strings are compared by reference, not by text. Assigning a newly built string
                ' with the same characters still stores it and raises the event. Assigning the
                ' very same instance, or Nothing over Nothing, does nothing.
                If (Object.ReferenceEquals(Me.shotsOnGoalInLast20MinutesCSVField, value) <> true) Then
                    Me.shotsOnGoalInLast20MinutesCSVField = value
                    Me.RaisePropertyChanged("shotsOnGoalInLast20MinutesCSV")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property shotsOnGoalPer1() As Integer
            Get
                Return Me.shotsOnGoalPer1Field
            End Get
            Set
                If (Me.shotsOnGoalPer1Field.Equals(value) <> true) Then
                    Me.shotsOnGoalPer1Field = value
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
                    Me.shotsOnGoalPer2Field = value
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
                    Me.shotsOnGoalPer3Field = value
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
                    Me.shotsOnGoalPer4Field = value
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
                    Me.shotsOnGoalPerOVTField = value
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
                    Me.shotsOnGoalTotalField = value
                    Me.RaisePropertyChanged("shotsOnGoalTotal")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property teamName() As String
            Get
                Return Me.teamNameField
            End Get
            Set
                ' Assigning an empty string while the field is Nothing counts as a change, because
                ' Nothing and an empty string are not the same reference, so teamName is raised.
                If (Object.ReferenceEquals(Me.teamNameField, value) <> true) Then
                    Me.teamNameField = value
                    Me.RaisePropertyChanged("teamName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property teamNameInternational() As String
            Get
                Return Me.teamNameInternationalField
            End Get
            Set
                If (Object.ReferenceEquals(Me.teamNameInternationalField, value) <> true) Then
                    Me.teamNameInternationalField = value
                    Me.RaisePropertyChanged("teamNameInternational")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property teamSeasonId() As String
            Get
                Return Me.teamSeasonIdField
            End Get
            Set
                If (Object.ReferenceEquals(Me.teamSeasonIdField, value) <> true) Then
                    Me.teamSeasonIdField = value
                    Me.RaisePropertyChanged("teamSeasonId")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property teamShortName() As String
            Get
                Return Me.teamShortNameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.teamShortNameField, value) <> true) Then
                    Me.teamShortNameField = value
                    Me.RaisePropertyChanged("teamShortName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property teamid() As String
            Get
                Return Me.teamidField
            End Get
            Set
                ' teamid is serialized after teamShortName, because upper-case S precedes
                ' lower-case i in ordinal order.
                If (Object.ReferenceEquals(Me.teamidField, value) <> true) Then
                    Me.teamidField = value
                    Me.RaisePropertyChanged("teamid")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property timeInDefensiveZoneInMilliSec() As Integer
            Get
                Return Me.timeInDefensiveZoneInMilliSecField
            End Get
            Set
                If (Me.timeInDefensiveZoneInMilliSecField.Equals(value) <> true) Then
                    Me.timeInDefensiveZoneInMilliSecField = value
                    Me.RaisePropertyChanged("timeInDefensiveZoneInMilliSec")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property timeInNeutralZoneInMilliSec() As Integer
            Get
                Return Me.timeInNeutralZoneInMilliSecField
            End Get
            Set
                If (Me.timeInNeutralZoneInMilliSecField.Equals(value) <> true) Then
                    Me.timeInNeutralZoneInMilliSecField = value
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
                    Me.timeInOffensiveZoneInMilliSecField = value
                    Me.RaisePropertyChanged("timeInOffensiveZoneInMilliSec")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property timeLeading() As Integer
            Get
                Return Me.timeLeadingField
            End Get
            Set
                If (Me.timeLeadingField.Equals(value) <> true) Then
                    Me.timeLeadingField = value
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
                    Me.timeTiedField = value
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
                    Me.timeTrailingField = value
                    Me.RaisePropertyChanged("timeTrailing")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Only one value is kept per object. A second, different assignment overwrites the first
        ''' and raises timeoutTakenAt again.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property timeoutTakenAt() As Integer
            Get
                Return Me.timeoutTakenAtField
            End Get
            Set
                If (Me.timeoutTakenAtField.Equals(value) <> true) Then
                    Me.timeoutTakenAtField = value
                    Me.RaisePropertyChanged("timeoutTakenAt")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Handlers run on whatever thread calls a setter. If a background thread fills the object,
        ''' for example while a service reply is being read, a UI handler is called on that thread.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Every setter uses this one helper. Because it is Protected, a derived class can raise
        ''' notifications for its own properties; the helper does not check that the name matches a
        ''' real property.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' In Visual Basic, RaiseEvent does nothing when no handler is attached, so no null
            ' check is needed here. That also covers setters running on a freshly created object
            ' before anyone subscribes. Each call builds a new PropertyChangedEventArgs and passes
            ' Me as the sender.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
