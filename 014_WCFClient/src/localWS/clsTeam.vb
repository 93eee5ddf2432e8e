' Holds one team's figures as a data contract that the serializer reads and writes under the
' contract name clsTeam and the namespace URI in its attribute, and that bound code can watch for
' changes. Apart from the extension data, each private field backs one public property marked
' DataMember. The data contract serializer fills those properties through their setters, and
' callers read or assign them afterwards. Each setter compares the incoming value with the stored
' one, stores it only when it differs, and then raises PropertyChanged through
' RaisePropertyChanged with the property's own name. Members the contract has no property for are
' kept in ExtensionData so they survive a read-then-write round trip.
Option Strict On
Option Explicit On

Imports Microsoft.VisualBasic
Imports System
Imports System.Runtime.Serialization

Namespace localWS
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsTeam", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice"),  _
     System.SerializableAttribute()>  _
    Partial Public Class clsTeam
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Carries members read from the wire that this contract has no property for, so that
        ''' writing the object back out emits them again. NonSerialized keeps it out of the
        ''' field-by-field formatting that the Serializable attribute enables; the data contract
        ''' serializer reaches it through the ExtensionData property instead.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets a field-by-field formatter accept a stream that lacks this field, and
        ''' the field then keeps its type's default. Every field from here down carries the same
        ''' attribute. No DataMember below sets IsRequired, so a member missing from a data contract
        ''' message likewise stays 0, False or Nothing. An absent figure and a sent zero therefore
        ''' look the same.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FaceoffOppDefZoneField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FaceoffOppNeutralZoneField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FaceoffOppOffZoneField As Integer
        
        ''' <summary>
        ''' FaceoffOppTotal is stored in its own right; no member adds the three zone fields above
        ''' to form it.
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
        ''' FaceoffSuccessTotal is likewise not derived from the three success zones. No code
        ''' compares a success count with its matching Opp count, so a success value larger than its
        ''' Opp value is stored as given.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FaceoffSuccessTotalField As Integer
        
        ''' <summary>
        ''' PIMPer1 through PIMPerOVT and PIMTotal are six independent Integers. Setting PIMPer2
        ''' from 2 to 4 leaves PIMTotal at whatever it held and raises only the PIMPer2
        ''' notification.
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
        ''' PowerPlayOpp and PowerplaySuccess differ in the case of the second P. The element names
        ''' on the wire are the property names spelled exactly, so changing either casing changes
        ''' the name the serializer reads and writes.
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
        ''' TimeNotScored, TimeOnPowerplay and their Season counterparts carry no unit in the code
        ''' and accept any Integer, negatives included.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TimeNotScoredField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TimeNotScoredSeasonField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TimeOnPowerplayField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TimeOnPowerplaySeasonField As Integer
        
        ''' <summary>
        ''' TimeTillPowerplaySuccessAvg holds an average as a whole Integer, so any fraction is gone
        ''' before the value reaches this field.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TimeTillPowerplaySuccessAvgField As Integer
        
        ''' <summary>
        ''' The six color components are separate Integers with no range check. A value such as 300
        ''' or -1 is stored and reported unchanged, so code that builds a color from them gets
        ''' whatever arrived.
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
        ''' divisionID is an Integer, unlike teamid and teamSeasonId further down, which are strings
        ''' and are never parsed here.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private divisionIDField As Integer
        
        ''' <summary>
        ''' Holds a whole Integer; nothing here advances it over time, so it keeps the value last
        ''' sent or set until it is replaced.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private durationSinceLastShotOnGoalSekField As Integer
        
        ''' <summary>
        ''' goalsPer1 through goalsPerOVT, goalsTotal and goalsgws are independent because no member
        ''' sums them. With goalsPer1 = 1 and goalsPer2 = 2 set, goalsTotal still reads 0 unless it
        ''' was sent or assigned.
        ''' </summary>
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
        ''' isHomeTeam is the only Boolean member. False is both its default and a real value, so a
        ''' message that omits it reads the same as one that sends False.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private isHomeTeamField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private offsidesCommittedField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private shotsOnGoalGWSField As Integer
        
        ''' <summary>
        ''' Held as one string; nothing in the class splits, parses or checks it, and Nothing is a
        ''' valid stored value.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private shotsOnGoalInLast20MinutesCSVField As String
        
        ''' <summary>
        ''' The shotsOnGoal per-period fields, shotsOnGoalTotal and shotsOnGoalGWS follow the same
        ''' rule as the goals fields: each is stored as sent, and no sum is kept in step.
        ''' </summary>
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
        ''' The five name and id strings default to Nothing when a message leaves them out, so code
        ''' reading them meets Nothing in that case.
        ''' </summary>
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
        
        ''' <summary>
        ''' The three zone times are milliseconds held in an Integer, which tops out at
        ''' 2,147,483,647 ms. That is 2,147,483,647 / 1000 / 86,400 ≈ 24.86 days. The three are not
        ''' required to add up to any other field.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private timeInDefensiveZoneInMilliSecField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private timeInNeutralZoneInMilliSecField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private timeInOffensiveZoneInMilliSecField As Integer
        
        ''' <summary>
        ''' timeLeading, timeTied and timeTrailing are stored independently; nothing checks that
        ''' they add up to one another or to the zone times.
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
        ''' Browsable(False) hides this property from designers and property grids. It carries no
        ''' DataMember, so it is not written as an element named ExtensionData; the serializer
        ''' instead writes the members it holds back out among the known ones.
        ''' </summary>
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                ' Returns the held object itself, so two clsTeam objects handed the same instance
                ' share the same unknown members.
                Return Me.extensionDataField
            End Get
            Set
                ' Unlike the DataMember setters, this one has no change check and raises no
                ' PropertyChanged, so replacing the extension data goes unseen by bound code.
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' This DataMember has no Name, Order or IsRequired. The element name is therefore the
        ''' property name, members are written in ordinal name order rather than declaration order,
        ''' and the member may be absent on read.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property FaceoffOppDefZone() As Integer
            Get
                Return Me.FaceoffOppDefZoneField
            End Get
            Set
                ' Equals(value) <> true holds only when the values differ. With 3 stored,
                ' assigning 3 does nothing, while assigning 4 stores 4 and raises one
                ' notification, so re-assigning an unchanged figure costs no event.
                If (Me.FaceoffOppDefZoneField.Equals(value) <> true) Then
                    ' The field is written before the event is raised, so a handler that reads
                    ' FaceoffOppDefZone inside PropertyChanged already sees the new value.
                    ' Swapping these two lines would hand handlers the old value.
                    Me.FaceoffOppDefZoneField = value
                    ' The name passed must match the property name character for character.
                    ' Listeners match on this string, so renaming the property without changing
                    ' the literal leaves them waiting for a name that is never raised.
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
        Public Property FaceoffOppTotal() As Integer
            Get
                Return Me.FaceoffOppTotalField
            End Get
            Set
                ' This setter touches only its own field; assigning FaceoffOppTotal neither reads
                ' nor updates the three zone properties above it.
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
                ' Setting PIMTotal raises only PIMTotal, so listeners on the per-period properties
                ' hear nothing. The reverse holds when a period value changes.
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
                ' Setting TimeOnPowerplay does not carry into TimeOnPowerplaySeason; each keeps
                ' and reports only its own value.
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
        ''' Ordinal ordering puts every name that starts with a capital before those that start in
        ''' lowercase. TimeTillPowerplaySuccessAvg (T, 0x54) therefore precedes colorBGblue (c,
        ''' 0x63) on the wire, and the declarations here follow the same order. When reading, the
        ''' serializer expects that order, and an element out of place is not matched to its
        ''' property.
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
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property divisionID() As Integer
            Get
                Return Me.divisionIDField
            End Get
            Set
                If (Me.divisionIDField.Equals(value) <> true) Then
                    ' divisionID notifies like the other Integers, once per actual change; going
                    ' from 0 to 7 raises divisionID, and a second 7 raises nothing.
                    Me.divisionIDField = value
                    Me.RaisePropertyChanged("divisionID")
                End If
            End Set
        End Property
        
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
                ' Boolean.Equals compares the two values, so assigning True over True raises
                ' nothing, while flipping False to True stores it and raises isHomeTeam once.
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
                ' Strings are tested by reference, not by text. With an instance holding some text
                ' stored, assigning a newly built string with the same characters is a different
                ' reference, so it is stored and the event fires. Assigning the very same
                ' instance, or Nothing over Nothing, stores nothing and raises nothing.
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
                ' shotsOnGoalTotal is not recomputed when a period count changes; raising
                ' shotsOnGoalPer1 from 5 to 6 leaves shotsOnGoalTotal as it was and notifies only
                ' shotsOnGoalPer1.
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
                ' teamName uses the same reference test, so a listener may receive teamName with
                ' unchanged text. Identical string literals within one assembly share an instance,
                ' so re-assigning the same literal raises nothing.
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
                ' Since the test is by reference, a handler cannot take the event as proof that
                ' the text changed. It has to compare old and new text itself if that matters.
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
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property timeoutTakenAt() As Integer
            Get
                Return Me.timeoutTakenAtField
            End Get
            Set
                ' Setting timeoutTakenAt from 0 to 12 stores 12 and raises timeoutTakenAt once,
                ' and setting 12 again raises nothing, the same store-then-notify rule as every
                ' DataMember setter here.
                If (Me.timeoutTakenAtField.Equals(value) <> true) Then
                    Me.timeoutTakenAtField = value
                    Me.RaisePropertyChanged("timeoutTakenAt")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Handlers attach with AddHandler or Handles. The event is raised synchronously on
        ''' whichever thread runs the setter, so a setter called from a worker thread runs its
        ''' handlers on that thread.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so a derived class can notify for its own properties with the same sender and
        ''' argument shape. Each call builds a new PropertyChangedEventArgs carrying the given name,
        ''' and the name is passed on without any check.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when no handler is attached, so setters that run before
            ' anyone subscribes, as while the serializer fills a new object, raise no visible
            ' event. An exception thrown by a handler propagates out of the setter, and by then
            ' the field already holds the new value.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
