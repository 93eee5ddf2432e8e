' Defines two client-side data contracts, clsTeam and clsThreeStars, that DataContractSerializer
' maps to and from the service's elements of the same contract names. Each class keeps its values
' in private backing fields and exposes them through DataMember properties, so serialization reads
' and writes through the property accessors rather than the fields. Every data setter compares the
' incoming value with the stored one, assigns it only when it differs, and then raises
' PropertyChanged with the property's name so bound views can refresh. Elements that the contract
' does not declare are kept in ExtensionData, so they survive a read, modify and write-back round
' trip. The two classes share no state.
Imports System.Runtime.Serialization

Namespace calrafen
    
    ''' <summary>
    ''' The Name and Namespace in DataContract, not the VB class or namespace, decide which XML
    ''' element the serializer matches. The class can be renamed without changing the wire format as
    ''' long as Name keeps its value. DebuggerStepThrough makes the debugger step over every
    ''' accessor here. Serializable additionally lets formatter-based serializers handle the type,
    ''' and that is where the NonSerialized and OptionalField field attributes below take effect.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsTeam", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice"),  _
     System.SerializableAttribute()>  _
    Public Class clsTeam
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' NonSerialized excludes this field from formatter-based serialization, so a binary copy
        ''' of the object drops any unknown elements captured during a DataContractSerializer read.
        ''' Within this class it is assigned only through the ExtensionData property.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField on this and every following backing field lets a formatter-based
        ''' deserializer accept a stream that lacks the field. The field is then left at its
        ''' default, which for Integer fields is 0 and cannot be told apart from a genuine 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FaceoffOppDefZoneField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FaceoffOppNeutralZoneField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FaceoffOppOffZoneField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FaceoffSuccessDefZoneField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FaceoffSuccessNeutralZoneField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FaceoffSuccessOffZoneField As Integer
        
        ''' <summary>
        ''' The per-segment fields come in sets named Per1 through Per4 plus PerOVT, each with a
        ''' separate total field. Nothing in this class computes or checks the total from its parts.
        ''' For example, PIMPer1 to PIMPer4 of 2, 0, 4, 0 with PIMPerOVT 0 leave PIMTotal at
        ''' whatever was assigned or received, not 6.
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
        ''' Opportunity and success counts are kept as separate raw integers. Any ratio built from
        ''' them is left to callers, who need to handle an opportunity count of 0 before dividing.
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
        ''' The time fields are plain Integers. This class fixes no unit for them and performs no
        ''' conversion, so the producer and the consumer must agree on the scale.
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
        ''' _PIMtotalField is distinct from PIMTotalField above. The two back different data members
        ''' whose element names differ by case and the leading underscore, and they are serialized
        ''' independently, so updating one never changes the other.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private _PIMtotalField As Integer
        
        ''' <summary>
        ''' _goalstotalField likewise stands apart from goalsTotalField further down. Both travel as
        ''' separate elements, and neither is derived from the other.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private _goalstotalField As Integer
        
        ''' <summary>
        ''' divisionID is an Integer, while teamid and teamSeasonId are Strings. A missing
        ''' divisionID element leaves 0 here.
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
        ''' This is the only Boolean in clsTeam. A missing element deserializes as False, so an
        ''' absent value reads the same as an explicit False.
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
        ''' String fields default to Nothing, not an empty string, when their element is absent.
        ''' Code reading teamName and the other string members must therefore handle Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private teamNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private teamNameInternationalField As String
        
        ''' <summary>
        ''' teamSeasonId and teamid are Strings, so any comparison on them is textual: "7" and "07"
        ''' are different identifiers, unlike two equal Integer values.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private teamSeasonIdField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private teamidField As String
        
        ''' <summary>
        ''' timeLeading, timeTied and timeTrailing are independent values. The class enforces no
        ''' relation among them, such as a fixed sum.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private timeLeadingField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private timeTiedField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private timeTrailingField As Integer
        
        ''' <summary>
        ''' This single Integer holds one value only, and 0 is also what a missing element yields.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private timeoutTakenAtField As Integer
        
        ''' <summary>
        ''' Implements IExtensibleDataObject. During deserialization DataContractSerializer stores
        ''' here any elements the contract does not declare and writes them back out on
        ''' serialization, so data from a newer contract is not lost when this object is sent back.
        ''' Browsable(False) hides the property from property grids. Unlike the data properties, its
        ''' setter assigns directly and raises no PropertyChanged.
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
        ''' A DataMember with no Name uses the property name as the element name, so renaming this
        ''' or any other data property changes the wire format and breaks matching with the service.
        ''' With no Order set, members are written in ordinal name order; the declarations here
        ''' already follow it, for example PowerPlayOpp before PowerplaySuccess and goalsTotal
        ''' before goalsgws, because uppercase sorts before lowercase. IsRequired is left false, so
        ''' a missing element is accepted silently.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property FaceoffOppDefZone() As Integer
            Get
                Return Me.FaceoffOppDefZoneField
            End Get
            Set
                ' Integer.Equals compares by value, so assigning the current value does nothing.
                ' With the field at 3, setting 3 raises nothing, while setting 4 stores 4 and
                ' raises PropertyChanged for FaceoffOppDefZone. The same guard appears in every
                ' Integer and Boolean setter in this file.
                If (Me.FaceoffOppDefZoneField.Equals(value) <> true) Then
                    ' The field is updated before the event is raised, so a handler that reads the
                    ' property back sees the new value rather than the old one.
                    Me.FaceoffOppDefZoneField = value
                    ' The literal must match the property name exactly, or bindings listening for
                    ' this property will not refresh. Because it is a string, renaming the
                    ' property requires updating it by hand.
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
        
        ''' <summary>
        ''' PIMTotal can be set independently of PIMPer1 through PIMPerOVT. Assigning a per-segment
        ''' value raises only that property's notification, so a view showing PIMTotal is not
        ''' refreshed by it.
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
        ''' The casing differs from PowerplaySuccess below. Because each property name is its
        ''' element name, both spellings must stay exactly as they are to keep matching the
        ''' service's contract.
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
        ''' The notification name here is _PIMtotal, so a handler filtering on PIMTotal is not
        ''' triggered by this setter, and setting PIMTotal does not trigger a handler filtering on
        ''' _PIMtotal.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property _PIMtotal() As Integer
            Get
                Return Me._PIMtotalField
            End Get
            Set
                If (Me._PIMtotalField.Equals(value) <> true) Then
                    Me._PIMtotalField = value
                    Me.RaisePropertyChanged("_PIMtotal")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' _goalstotal and goalsTotal raise separate notifications and are serialized as separate
        ''' elements. Code that expects them to agree must set both.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property _goalstotal() As Integer
            Get
                Return Me._goalstotalField
            End Get
            Set
                If (Me._goalstotalField.Equals(value) <> true) Then
                    Me._goalstotalField = value
                    Me.RaisePropertyChanged("_goalstotal")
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
        ''' goalsTotal is not derived from goalsPer1 through goalsPerOVT. For example, per-segment
        ''' values of 1, 2, 0, 0 and 0 leave goalsTotal at whatever was last assigned or received,
        ''' not 3.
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
        
        ''' <summary>
        ''' Boolean.Equals gives the same guard as the Integer setters: changing from False to True
        ''' raises the event once, and setting True again raises nothing.
        ''' </summary>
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
        ''' Like goalsTotal, this is stored rather than computed. Shot values of 10, 8 and 12 in the
        ''' first three segments do not make this 30 unless 30 is assigned or received.
        ''' </summary>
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
        
        ''' <summary>
        ''' The string properties use a different guard from the numeric ones, shown in the setter
        ''' below, so their change notifications follow reference identity rather than text.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property teamName() As String
            Get
                Return Me.teamNameField
            End Get
            Set
                ' ReferenceEquals compares instances, not text. Two separately built strings that
                ' both read "A" are different references, so assigning one over the other raises
                ' PropertyChanged even though the text is unchanged. Assigning Nothing while the
                ' field already holds Nothing raises nothing.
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
                ' Replacing Nothing with any string, even an empty one, counts as a change and
                ' raises the event. Replacing a string with Nothing does the same.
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
                ' Because the guard works by reference, reassigning equal identifier text from a
                ' fresh source can raise PropertyChanged each time. Handlers must therefore
                ' tolerate notifications in which the value looks unchanged.
                If (Object.ReferenceEquals(Me.teamSeasonIdField, value) <> true) Then
                    Me.teamSeasonIdField = value
                    Me.RaisePropertyChanged("teamSeasonId")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property teamid() As String
            Get
                Return Me.teamidField
            End Get
            Set
                If (Object.ReferenceEquals(Me.teamidField, value) <> true) Then
                    Me.teamidField = value
                    Me.RaisePropertyChanged("teamid")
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
        ''' The guard behaves like the other Integer setters. A timeoutTakenAt that goes from 0 to 0
        ''' raises nothing, so a handler cannot observe an explicit assignment of 0 on a fresh
        ''' object.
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
        ''' The event is declared with the INotifyPropertyChanged signature so data-binding
        ''' frameworks can subscribe. With no subscriber attached, RaiseEvent in
        ''' RaisePropertyChanged does nothing, so the setters behave the same before any binding
        ''' exists.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' RaisePropertyChanged is Protected, so a derived class can raise notifications for its
        ''' own properties through the same event. Handlers run synchronously on the calling thread
        ''' before the setter returns, and the sender passed is this instance.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' A new PropertyChangedEventArgs is created on each raise and carries only the name.
            ' Handlers must read the property again to learn the new value.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' clsThreeStars holds three star slots, each a pair of a Boolean and an Integer. Nothing ties
    ''' the two members of a pair together, so one can change without the other. The renaming,
    ''' element-order and missing-element rules described for clsTeam apply here the same way.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsThreeStars", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice"),  _
     System.SerializableAttribute()>  _
    Public Class clsThreeStars
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' As in clsTeam, this field is left out of formatter-based serialization and is assigned
        ''' only through ExtensionData.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Each IsHomeTeam flag defaults to False when its element is absent, so a missing flag
        ''' reads the same as an explicit False.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private firstStarIsHomeTeamField As Boolean
        
        ''' <summary>
        ''' Each JerseyNr defaults to 0 when its element is absent. The class does not distinguish
        ''' that case from a value of 0 actually sent.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private firstStarJerseyNrField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private secondStarIsHomeTeamField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private secondStarJerseyNrField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private thirdStarIsHomeTeamField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private thirdStarJerseyNrField As Integer
        
        ''' <summary>
        ''' ExtensionData works as it does in clsTeam: elements in a clsThreeStars payload that this
        ''' contract does not declare are kept here and written back on serialization.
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
        ''' Ordinal name order puts the members on the wire as firstStarIsHomeTeam,
        ''' firstStarJerseyNr, secondStar and then thirdStar, with IsHomeTeam before JerseyNr in
        ''' each pair. That matches the declaration order here.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property firstStarIsHomeTeam() As Boolean
            Get
                Return Me.firstStarIsHomeTeamField
            End Get
            Set
                ' Setting True over False stores it and raises firstStarIsHomeTeam. Setting the
                ' same value again raises nothing.
                If (Me.firstStarIsHomeTeamField.Equals(value) <> true) Then
                    Me.firstStarIsHomeTeamField = value
                    Me.RaisePropertyChanged("firstStarIsHomeTeam")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property firstStarJerseyNr() As Integer
            Get
                Return Me.firstStarJerseyNrField
            End Get
            Set
                ' With the field at 9, assigning 9 is ignored, while assigning 17 stores 17 and
                ' then raises firstStarJerseyNr.
                If (Me.firstStarJerseyNrField.Equals(value) <> true) Then
                    Me.firstStarJerseyNrField = value
                    Me.RaisePropertyChanged("firstStarJerseyNr")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property secondStarIsHomeTeam() As Boolean
            Get
                Return Me.secondStarIsHomeTeamField
            End Get
            Set
                If (Me.secondStarIsHomeTeamField.Equals(value) <> true) Then
                    Me.secondStarIsHomeTeamField = value
                    Me.RaisePropertyChanged("secondStarIsHomeTeam")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property secondStarJerseyNr() As Integer
            Get
                Return Me.secondStarJerseyNrField
            End Get
            Set
                If (Me.secondStarJerseyNrField.Equals(value) <> true) Then
                    Me.secondStarJerseyNrField = value
                    Me.RaisePropertyChanged("secondStarJerseyNr")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property thirdStarIsHomeTeam() As Boolean
            Get
                Return Me.thirdStarIsHomeTeamField
            End Get
            Set
                If (Me.thirdStarIsHomeTeamField.Equals(value) <> true) Then
                    Me.thirdStarIsHomeTeamField = value
                    Me.RaisePropertyChanged("thirdStarIsHomeTeam")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property thirdStarJerseyNr() As Integer
            Get
                Return Me.thirdStarJerseyNrField
            End Get
            Set
                If (Me.thirdStarJerseyNrField.Equals(value) <> true) Then
                    Me.thirdStarJerseyNrField = value
                    Me.RaisePropertyChanged("thirdStarJerseyNr")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' This event is separate from clsTeam's, so a subscriber must attach to each object it
        ''' wants to observe.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' The method raises synchronously with this instance as sender, as in clsTeam. A handler
        ''' that throws stops the setter after the field has already been updated.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
