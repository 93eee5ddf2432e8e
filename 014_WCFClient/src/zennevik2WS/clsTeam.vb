Namespace zennevik2WS
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsTeam", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice"),  _
     System.SerializableAttribute()>  _
    Partial Public Class clsTeam
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' One team's figures as exchanged with the service under the contract name clsTeam and the
        ''' namespace above. Both must match the service side, or no member is read. Each value is a
        ''' plain field with change notification. Nothing here derives one value from another or
        ''' checks ranges.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets a formatter driven by SerializableAttribute accept a stream that
        ''' lacks this field, leaving it at its default. The DataMember attributes below do not mark
        ''' members as required. So any member the service omits arrives as 0, False or Nothing, and
        ''' cannot be told apart from a real zero or False. This holds for every field below.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FaceoffOppDefZoneField As Integer
        
        ''' <summary>
        ''' These private fields are the only storage. DataContractSerializer reaches them through
        ''' the properties below, because only the properties carry DataMember. A formatter that
        ''' honours SerializableAttribute works on the fields themselves, under these field names.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FaceoffOppNeutralZoneField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FaceoffOppOffZoneField As Integer
        
        ''' <summary>
        ''' FaceoffOppTotalField is not computed from the three zone fields above it. A total of 12
        ''' can sit beside zone counts of 3, 4 and 4, and nothing here reconciles them.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FaceoffOppTotalField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FaceoffSuccessDefZoneField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FaceoffSuccessNeutralZoneField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FaceoffSuccessOffZoneField As Integer
        
        ''' <summary>
        ''' FaceoffSuccessTotalField likewise stands apart from the three success zone fields. Each
        ''' of the four success values is assigned on its own.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FaceoffSuccessTotalField As Integer
        
        ''' <summary>
        ''' Periods are separate fields rather than a collection. Code that works from a period
        ''' number must pick the field itself, for example 3 to PIMPer3Field, and OVT has its own
        ''' slot.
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
        ''' PowerPlayOppField and PowerplaySuccessField differ in the case of the second P. The
        ''' properties and the names on the wire keep that difference, so any lookup by name must
        ''' match each spelling as it stands.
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
        ''' TimeNotScoredField and TimeNotScoredSeasonField are two independent values. Assigning
        ''' the game value never adds anything to the season value, and the same holds for the
        ''' TimeOnPowerplay pair below.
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
        ''' The six colour fields form two triples, background and foreground. They appear here as
        ''' blue, green, red, which is the sorted order. Color.FromArgb takes red first, so passing
        ''' them in declared order would swap red and blue.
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
        
        ''' <summary>
        ''' divisionIDField is an Integer, while the team identifier further down is a String. An
        ''' omitted division reads 0, the same as a division whose id is 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private divisionIDField As Integer
        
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
        ''' isHomeTeamField is the only Boolean field. Its setter uses the same Equals test as the
        ''' Integer fields, so assigning True over True stores nothing and raises nothing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private isHomeTeamField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private offsidesCommittedField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private shotsOnGoalGWSField As Integer
        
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
        ''' All four String fields start as Nothing on a new instance. They stay Nothing until a
        ''' setter or the deserializer assigns a value.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private teamNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private teamNameInternationalField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private teamSeasonIdField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private teamidField As String
        
        ''' <summary>
        ''' The three zone times name their unit in the field name. timeLeadingField, timeTiedField
        ''' and timeTrailingField below do not, and nothing in this class converts between the two
        ''' groups.
        ''' </summary>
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
        
        ''' <summary>
        ''' timeoutTakenAtField holds a single Integer, so one object can record only one such
        ''' value. A second timeout can only overwrite the first.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private timeoutTakenAtField As Integer
        
        ''' <summary>
        ''' Holds members the service sent that this class does not declare, so sending the object
        ''' back returns them intact. Setting it to Nothing drops them. Browsable(False) keeps it
        ''' out of property grids and designer binding lists.
        ''' </summary>
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                ' Returns the stored ExtensionDataObject reference itself, not a copy. Assigning
                ' it to another clsTeam makes both objects carry the same set of unknown members.
                Return Me.extensionDataField
            End Get
            Set
                ' Unlike the data member setters, this setter raises no PropertyChanged. A binding
                ' or listener therefore cannot observe ExtensionData being replaced or cleared.
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' No Name is given, so the element name on the wire is the property name, case included.
        ''' Renaming any data member property breaks the exchange with the service. Members are
        ''' written alphabetically by name, with capitalised names ahead of lower-case ones, as they
        ''' are listed here.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property FaceoffOppDefZone() As Integer
            Get
                ' The class carries DebuggerStepThrough. Stepping into this getter, or into any
                ' accessor below, passes straight over it in the debugger.
                Return Me.FaceoffOppDefZoneField
            End Get
            Set
                ' The event fires only when the value really changes, so setting the current value
                ' again is silent. A two-way binding that writes back what it just read therefore
                ' does not loop. Every numeric and Boolean setter below follows this rule.
                If (Me.FaceoffOppDefZoneField.Equals(value) <> true) Then
                    ' The field is stored before the event is raised, so a handler that reads
                    ' FaceoffOppDefZone already sees the new value. Raising first would show every
                    ' listener the old value instead.
                    Me.FaceoffOppDefZoneField = value
                    ' This literal must equal the property name exactly, because listeners and
                    ' data bindings match on it. Renaming a property without its literal silently
                    ' stops updates for it. Every setter below passes its own name the same way.
                    Me.RaisePropertyChanged("FaceoffOppDefZone")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' With DataContractSerializer, received elements must follow the sorted member order. An
        ''' element that arrives out of order is not bound to its property; it goes into
        ''' ExtensionData, and the property keeps its default.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property FaceoffOppNeutralZone() As Integer
            Get
                ' An Integer getter returns a copy of the value. Changing the returned number
                ' never changes this object; only the setter does.
                Return Me.FaceoffOppNeutralZoneField
            End Get
            Set
                ' value.Equals resolves to the Integer overload here, so nothing is boxed. For
                ' example, with the field at 4 and value 4, Equals gives True, the test fails, and
                ' nothing is stored or raised.
                If (Me.FaceoffOppNeutralZoneField.Equals(value) <> true) Then
                    Me.FaceoffOppNeutralZoneField = value
                    ' If a handler throws, the exception leaves this setter with the field already
                    ' holding the new value. Handlers later in the subscription list do not run
                    ' for this change.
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
                ' Returns the stored total as it is. With zone values of 3, 4 and 5 this can still
                ' read 0 if the total itself was never assigned or received.
                Return Me.FaceoffOppTotalField
            End Get
            Set
                ' A handler may set this property again from inside its own notification. The same
                ' value returns at once because the field is already updated. A different value
                ' raises a nested event before the outer raise finishes.
                If (Me.FaceoffOppTotalField.Equals(value) <> true) Then
                    Me.FaceoffOppTotalField = value
                    Me.RaisePropertyChanged("FaceoffOppTotal")
                End If
            End Set
        End Property
        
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
        
        ''' <summary>
        ''' Success and opportunity counts are stored separately. Nothing here keeps a success count
        ''' at or below its opportunity count, and no rate is derived. The same applies to the power
        ''' play and shorthanded pairs.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property FaceoffSuccessTotal() As Integer
            Get
                Return Me.FaceoffSuccessTotalField
            End Get
            Set
                ' Going from 7 to 8 stores 8 and raises one event named FaceoffSuccessTotal.
                ' FaceoffOppTotal is untouched, so a listener showing any ratio must recompute it
                ' from both properties itself.
                If (Me.FaceoffSuccessTotalField.Equals(value) <> true) Then
                    Me.FaceoffSuccessTotalField = value
                    Me.RaisePropertyChanged("FaceoffSuccessTotal")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PIMPer1() As Integer
            Get
                Return Me.PIMPer1Field
            End Get
            Set
                ' Setting PIMPer1 raises only PIMPer1. A view that shows a period breakdown must
                ' listen for each period name separately.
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
                ' PIMPerOVT sorts after PIMPer4 because O comes after 4 in ordinal order. PIMTotal
                ' follows it because T comes after P.
                If (Me.PIMPerOVTField.Equals(value) <> true) Then
                    Me.PIMPerOVTField = value
                    Me.RaisePropertyChanged("PIMPerOVT")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Independent of PIMPer1 through PIMPerOVT. Setting a period value changes only that value
        ''' and raises only its own event.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PIMTotal() As Integer
            Get
                Return Me.PIMTotalField
            End Get
            Set
                If (Me.PIMTotalField.Equals(value) <> true) Then
                    ' PropertyChangedEventArgs carries only the name. The field is overwritten
                    ' just before the event, so a listener that needs the previous total must have
                    ' kept its own copy.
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
                ' PowerPlayOpp is placed ahead of PowerplaySuccess. At the sixth character, P
                ' (0x50) sorts before p (0x70).
                If (Me.PowerPlayOppField.Equals(value) <> true) Then
                    Me.PowerPlayOppField = value
                    Me.RaisePropertyChanged("PowerPlayOpp")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PowerplaySuccess() As Integer
            Get
                Return Me.PowerplaySuccessField
            End Get
            Set
                ' The element name follows this property's spelling exactly, so the received data
                ' must use PowerplaySuccess with a lower-case p. An element spelled
                ' PowerPlaySuccess would not bind here.
                If (Me.PowerplaySuccessField.Equals(value) <> true) Then
                    Me.PowerplaySuccessField = value
                    Me.RaisePropertyChanged("PowerplaySuccess")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ShorthandedOpp() As Integer
            Get
                ' Received content outside the Int32 range, such as 3000000000, is not a valid
                ' int. It makes deserialization fail rather than wrap to a negative number.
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
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TimeNotScored() As Integer
            Get
                Return Me.TimeNotScoredField
            End Get
            Set
                ' No unit appears in this name, unlike the zone times in milliseconds further
                ' down. No conversion is applied to the value on either side.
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
                ' TimeNotScoredSeason sorts directly after TimeNotScored because a name that is a
                ' prefix of another sorts first.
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
                ' Powerplay has a lower-case p here. That matches PowerplaySuccess but not
                ' PowerPlayOpp, and each wire name keeps its own form.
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
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TimeTillPowerplaySuccessAvg() As Integer
            Get
                Return Me.TimeTillPowerplaySuccessAvgField
            End Get
            Set
                ' An average held as an Integer. Received content such as 12.5 is not a valid int
                ' and fails deserialization, so any fraction must already be gone in what the
                ' service sends.
                If (Me.TimeTillPowerplaySuccessAvgField.Equals(value) <> true) Then
                    Me.TimeTillPowerplaySuccessAvgField = value
                    Me.RaisePropertyChanged("TimeTillPowerplaySuccessAvg")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Colour channels are separate Integers with no range check.
        ''' System.Drawing.Color.FromArgb(red, green, blue) throws ArgumentException for any channel
        ''' outside 0 to 255. The background and foreground channels below are the same kind of
        ''' value.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property colorBGblue() As Integer
            Get
                Return Me.colorBGblueField
            End Get
            Set
                ' Lower-case names sort after every capitalised one. colorBGblue therefore opens
                ' the second half of the member order, right after TimeTillPowerplaySuccessAvg.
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
                ' A colorBGred of 300 is stored and announced without complaint. The
                ' ArgumentException appears only later, where the three channels are turned into a
                ' Color.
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
                ' Channels change one at a time, each with its own event. Turning the foreground
                ' from black to white raises three events, and a listener reacting to the first
                ' sees a mix of new and old channels.
                If (Me.colorFGredField.Equals(value) <> true) Then
                    Me.colorFGredField = value
                    Me.RaisePropertyChanged("colorFGred")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property divisionID() As Integer
            Get
                Return Me.divisionIDField
            End Get
            Set
                ' divisionID sorts between the colour properties and goalsPer1 because d falls
                ' between c and g.
                If (Me.divisionIDField.Equals(value) <> true) Then
                    Me.divisionIDField = value
                    Me.RaisePropertyChanged("divisionID")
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
                    ' Setting goalsPer3 raises only goalsPer3. Any displayed total stays as it was
                    ' until goalsTotal itself is assigned.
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
                ' goalsPerOVT sorts after goalsPer4 for the same reason as PIMPerOVT: O comes
                ' after 4.
                If (Me.goalsPerOVTField.Equals(value) <> true) Then
                    Me.goalsPerOVTField = value
                    Me.RaisePropertyChanged("goalsPerOVT")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The total is stored, not computed. Changing goalsPer1 through goalsPerOVT neither
        ''' updates it nor raises its event, so per-period and total values agree only as far as
        ''' whoever sets them keeps them so. The PIM and shotsOnGoal totals work the same way.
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
                ' goalsgws sorts after goalsTotal because lower-case g (0x67) comes after T
                ' (0x54). shotsOnGoalGWS further down spells the same suffix in capitals, and each
                ' name must be used exactly as it stands.
                Return Me.goalsgwsField
            End Get
            Set
                ' A change here touches no other member. goalsTotal and the per-period goals keep
                ' their values and raise nothing.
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
                ' icingsCommitted precedes isHomeTeam because c sorts before s at the second
                ' character.
                If (Me.icingsCommittedField.Equals(value) <> true) Then
                    Me.icingsCommittedField = value
                    Me.RaisePropertyChanged("icingsCommitted")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' If the service omits this member, it reads False, the same as an explicit False.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property isHomeTeam() As Boolean
            Get
                Return Me.isHomeTeamField
            End Get
            Set
                ' Changing False to True raises isHomeTeam once. Nothing here clears the flag on
                ' any other clsTeam, so two instances can both read True.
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
                ' offsidesCommitted is a single game count with no per-period breakdown, unlike
                ' goals, PIM and shots.
                If (Me.offsidesCommittedField.Equals(value) <> true) Then
                    Me.offsidesCommittedField = value
                    Me.RaisePropertyChanged("offsidesCommitted")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property shotsOnGoalGWS() As Integer
            Get
                ' shotsOnGoalGWS sorts ahead of shotsOnGoalPer1 because G comes before P. It is
                ' not counted into shotsOnGoalTotal by anything in this class.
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
        
        ''' <summary>
        ''' Independent of the per-period shot values and of shotsOnGoalGWS. No sum is kept here.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property shotsOnGoalTotal() As Integer
            Get
                Return Me.shotsOnGoalTotalField
            End Get
            Set
                ' Per-period shots of 10, 8 and 12, with 0 in period 4 and OVT, do not make this
                ' 30. It stays at whatever was last assigned or received.
                If (Me.shotsOnGoalTotalField.Equals(value) <> true) Then
                    Me.shotsOnGoalTotalField = value
                    Me.RaisePropertyChanged("shotsOnGoalTotal")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Nothing when the service omits it. Code that reads members such as Length on this value
        ''' must allow for that. The same holds for teamNameInternational, teamSeasonId and teamid.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property teamName() As String
            Get
                ' Returns the stored reference. Strings are immutable, so a caller cannot alter
                ' the name through the returned value.
                Return Me.teamNameField
            End Get
            Set
                ' Strings are compared by reference, not by content. Assigning an equal string
                ' held in a different instance still stores it and raises PropertyChanged. Only
                ' assigning the same instance, or Nothing over Nothing, is skipped. The other
                ' string properties behave the same way.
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
                    ' teamNameInternational is independent of teamName. Changing one leaves the
                    ' other's text and events untouched.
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
                ' teamSeasonId sorts before teamid because S (0x53) comes before i (0x69) in
                ' ordinal order, even though s follows i when case is ignored.
                If (Object.ReferenceEquals(Me.teamSeasonIdField, value) <> true) Then
                    Me.teamSeasonIdField = value
                    Me.RaisePropertyChanged("teamSeasonId")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Identifiers are strings here, not numbers, unlike divisionID. Comparing two teams by
        ''' this value compares text.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property teamid() As String
            Get
                Return Me.teamidField
            End Get
            Set
                ' To compare identifiers across instances, use String.Equals or the = operator,
                ' not Is. Equal ids read from separate responses are normally different string
                ' instances.
                If (Object.ReferenceEquals(Me.teamidField, value) <> true) Then
                    Me.teamidField = value
                    Me.RaisePropertyChanged("teamid")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Milliseconds in an Int32. A 20-minute period is 1,200,000 ms. The type's limit of
        ''' 2,147,483,647 ms is about 24.8 days, so one game cannot overflow it.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property timeInDefensiveZoneInMilliSec() As Integer
            Get
                Return Me.timeInDefensiveZoneInMilliSecField
            End Get
            Set
                ' timeInDefensiveZoneInMilliSec sorts after teamid because e in team comes before
                ' i in time.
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
                    ' Zone times are not checked against each other. For example, 400,000
                    ' defensive, 500,000 neutral and 600,000 offensive add up to 1,500,000 ms,
                    ' more than one 1,200,000 ms period, and are still accepted.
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
                ' timeLeading, timeTied and timeTrailing are stored apart. Nothing makes them add
                ' up to a game length, and setting one raises no event for the other two.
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
                ' timeTrailing sorts after timeTied because i comes before r. It sorts before
                ' timeoutTakenAt because T (0x54) comes before o (0x6F) at the fifth character.
                If (Me.timeTrailingField.Equals(value) <> true) Then
                    Me.timeTrailingField = value
                    Me.RaisePropertyChanged("timeTrailing")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property timeoutTakenAt() As Integer
            Get
                ' timeoutTakenAt is the last member in the order, so its element is the final one
                ' expected in received data.
                Return Me.timeoutTakenAtField
            End Get
            Set
                If (Me.timeoutTakenAtField.Equals(value) <> true) Then
                    Me.timeoutTakenAtField = value
                    ' This raise, like every other, goes through the single Protected
                    ' RaisePropertyChanged. A derived class or another Partial part of clsTeam can
                    ' raise notifications for members it adds through the same routine.
                    Me.RaisePropertyChanged("timeoutTakenAt")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Listeners attach here. A handler keeps its subscriber reachable for as long as this
        ''' object is, until the handler is removed.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Deserialization assigns through the property setters. On a fresh instance nothing has
        ''' subscribed yet, so no listener sees those events. Handlers run synchronously on the
        ''' thread that called the setter. Windows Forms controls bound to this object must
        ''' therefore be updated from their own UI thread.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent with no handlers attached does nothing, so no subscriber check is needed
            ' here.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
