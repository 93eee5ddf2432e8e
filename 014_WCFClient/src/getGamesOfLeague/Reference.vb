' Defines two data-contract classes, clsTeam and clsThreeStars, that carry a team's counters and
' names and a three-entry record of jersey values with home-team flags between a WCF client and
' the contract named in their attributes. Each class stores its values in private backing fields
' and exposes each one through a DataMember property. Every data-member setter raises
' PropertyChanged only when the value actually changes, so bound views can follow edits.
' DataContractSerializer fills and reads the objects through those properties. ExtensionData keeps
' any incoming elements that match no member, so they survive a round trip. The two classes share
' no state, and each instance stands alone.
Option Strict On
Option Explicit On

Imports System

Namespace getGamesOfLeague
    
    ''' <summary>
    ''' Name and Namespace set the XML element name and namespace that DataContractSerializer
    ''' matches on the wire, apart from the VB class and namespace names. Renaming the VB class is
    ''' harmless, but changing either string here stops incoming clsTeam data from binding to this
    ''' type. SerializableAttribute also admits the type to formatter-based serialization, which is
    ''' the path the NonSerialized and OptionalField markers on the fields apply to.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsTeam", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice")>  _
    Public Class clsTeam
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' NonSerialized keeps this bag out of formatter-based serialization; the data-contract
        ''' path reaches it through the ExtensionData property, not through the field.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets formatter-based deserialization accept a stream without this field
        ''' and leave it at its default, here 0. The same default applies on the data-contract path
        ''' when the element is absent, since no DataMember in this class sets IsRequired.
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
        Private _PIMtotalField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private _goalstotalField As Integer
        
        ''' <summary>
        ''' A plain Integer rather than Nullable(Of Integer), so a divisionID element that never
        ''' arrived and an explicit 0 look the same to callers.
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
        ''' String fields default to Nothing when their element is missing, so code reading teamName
        ''' and the three string members after it must allow for Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private teamNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private teamNameInternationalField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private teamSeasonIdField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private teamidField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private timeLeadingField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private timeTiedField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private timeTrailingField As Integer
        
        ''' <summary>
        ''' The fields are declared in the same ordinal order the serializer uses for the
        ''' properties, ending here, which makes the two lists easy to compare when a member is
        ''' added.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private timeoutTakenAtField As Integer
        
        ''' <summary>
        ''' Holds the elements of an incoming message that match no DataMember of this type, so an
        ''' instance read from one message and sent out again writes them back. It is the
        ''' IExtensibleDataObject member the serializer reads and writes directly, and
        ''' Browsable(False) hides it from designer property grids.
        ''' </summary>
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                ' Unlike the data-member setters, this one assigns without an equality check and
                ' raises no PropertyChanged, so replacing the extension bag is invisible to bound
                ' listeners.
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' DataMember with no arguments uses the property name as the element name, with IsRequired
        ''' False and no Order. DataContractSerializer therefore places the members in ordinal name
        ''' order, which is why FaceoffOppDefZone comes first and uppercase-initial names come
        ''' before the underscore and lowercase ones further down.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property FaceoffOppDefZone() As Integer
            Get
                Return Me.FaceoffOppDefZoneField
            End Get
            Set
                ' Every Integer and Boolean member uses this setter pattern. Integer.Equals
                ' compares values: with the field at 3, assigning 3 does nothing, while assigning
                ' 4 stores 4 and raises one PropertyChanged. Repeated identical assignments from a
                ' binding therefore cause no extra events.
                If (Me.FaceoffOppDefZoneField.Equals(value) <> true) Then
                    Me.FaceoffOppDefZoneField = value
                    ' The literal must match the property name exactly, including case, because
                    ' listeners look properties up by this string; a wrong name would notify a
                    ' property that does not exist.
                    Me.RaisePropertyChanged("FaceoffOppDefZone")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' After the common prefix, OppDefZone, OppNeutralZone and OppOffZone sort by the letters
        ''' D, N and O, which is the order these three are declared and serialized in.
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
        ''' The Success triple follows the Opp triple because S sorts after O. The class stores all
        ''' six faceoff counts independently and enforces no relation between an Opp value and its
        ''' Success value.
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
        
        ''' <summary>
        ''' PIMPer1 through PIMPer4 and then PIMPerOVT sort this way because the digits 1 to 4 (0x31
        ''' to 0x34) come before the letter O (0x4F) in ordinal comparison.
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
        
        ''' <summary>
        ''' PIMTotal and the _PIMtotal member further down are separate data members with different
        ''' element names. XML names are case-sensitive and the underscore belongs to the name, so a
        ''' value arriving in one never shows up in the other, and nothing in the class copies
        ''' between them.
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
        ''' PowerPlayOpp comes before PowerplaySuccess because the uppercase P of Play (0x50) sorts
        ''' below the lowercase p of play (0x70). The differing capitalisation is part of the
        ''' element names and must be kept exactly.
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
        
        ''' <summary>
        ''' A name that is a prefix of another sorts first, so TimeNotScored comes before
        ''' TimeNotScoredSeason; the same rule puts TimeOnPowerplay before TimeOnPowerplaySeason.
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
        ''' Stored as the Integer the message carried; the class does no averaging or rounding of
        ''' its own.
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
        ''' _PIMtotal comes after every uppercase-initial member and before every lowercase-initial
        ''' one, because the underscore (0x5F) falls between Z (0x5A) and a (0x61) in ordinal order.
        ''' The raised property name keeps the leading underscore.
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
        ''' _goalstotal follows _PIMtotal because, after the shared underscore, lowercase g (0x67)
        ''' sorts above uppercase P (0x50).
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
        
        ''' <summary>
        ''' goalsPer1 to goalsPer4, goalsPerOVT and goalsTotal follow the same digit-before-letter
        ''' ordering as the PIMPer members. goalsTotal and _goalstotal are unrelated in code, so
        ''' setting one leaves the other and its listeners untouched.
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
        ''' goalsgws sorts after goalsTotal because lowercase g (0x67) is above uppercase T (0x54).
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
        ''' A plain Boolean cannot express an unknown state: a clsTeam deserialized without this
        ''' element reports False, the same as an explicit False.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property isHomeTeam() As Boolean
            Get
                Return Me.isHomeTeamField
            End Get
            Set
                ' Boolean.Equals compares values, so changing False to True raises one event,
                ' while assigning True to a field that already holds True raises none.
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
        
        ''' <summary>
        ''' shotsOnGoalGWS is serialized before shotsOnGoalPer1 because G (0x47) sorts below P
        ''' (0x50) after the shared prefix.
        ''' </summary>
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
        ''' Stored exactly as given. The class never sums the shotsOnGoalPer members, or the
        ''' goalsPer and PIMPer members, so nothing keeps any Total property equal to the sum of its
        ''' parts.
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
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property teamName() As String
            Get
                Return Me.teamNameField
            End Get
            Set
                ' Object.ReferenceEquals tests identity, not text. With teamName holding one
                ' String instance, assigning that same instance raises nothing. Assigning a
                ' different instance with identical characters stores it and raises
                ' PropertyChanged. Nothing over Nothing raises nothing, and Nothing over any
                ' string raises once.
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
        
        ''' <summary>
        ''' teamSeasonId comes before teamid because uppercase S (0x53) sorts below lowercase i
        ''' (0x69). Both are String identifiers, so no numeric comparison or parsing happens in
        ''' these setters.
        ''' </summary>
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
        
        ''' <summary>
        ''' timeLeading, timeTied and timeTrailing are three independent Integers; nothing here
        ''' checks that they add up to any total.
        ''' </summary>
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
        ''' timeoutTakenAt sorts last among the time members because, after the shared prefix time,
        ''' lowercase o (0x6F) is above the uppercase L (0x4C) and T (0x54) of the others.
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
        ''' Implements INotifyPropertyChanged.PropertyChanged, so binding engines that look for that
        ''' interface subscribe to this event directly.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so that a derived class can raise notifications for its own members through
        ''' the same event. The name is passed through unchecked.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' VB's RaiseEvent does nothing when no handler is attached, so setters can call this
            ' unconditionally. Handlers run synchronously on the calling thread before the setter
            ' returns. An exception from a handler propagates out of the setter after the field
            ' has already changed.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' A second contract type with its own Name under the same contract namespace. It holds three
    ''' independent pairs of values and keeps its own PropertyChanged event, so it shares no
    ''' listeners or state with clsTeam.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsThreeStars", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice")>  _
    Public Class clsThreeStars
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Serves the same role as in clsTeam: it is left out of formatter-based serialization and
        ''' reached only through ExtensionData.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' The field order mirrors the ordinal member order. The prefixes first, second and third
        ''' sort as f, s, t, and within each pair IsHomeTeam comes before JerseyNr because I (0x49)
        ''' sorts below J (0x4A).
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private firstStarIsHomeTeamField As Boolean
        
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
        ''' Keeps any unknown elements of a clsThreeStars message and writes them back if the same
        ''' object is sent again. Its setter raises no change event.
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
        ''' The class checks neither that the jersey values are positive nor that the three stars
        ''' differ; duplicate pairs are stored as given.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property firstStarIsHomeTeam() As Boolean
            Get
                Return Me.firstStarIsHomeTeamField
            End Get
            Set
                If (Me.firstStarIsHomeTeamField.Equals(value) <> true) Then
                    Me.firstStarIsHomeTeamField = value
                    Me.RaisePropertyChanged("firstStarIsHomeTeam")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Defaults to 0 when the element is missing, so a 0 may mean either an explicit value or
        ''' no data.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property firstStarJerseyNr() As Integer
            Get
                Return Me.firstStarJerseyNrField
            End Get
            Set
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
        
        ''' <summary>
        ''' A caller that updates all six properties one at a time sees up to six separate
        ''' PropertyChanged events. Between those events the object holds a mix of old and new
        ''' pairs.
        ''' </summary>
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
        ''' This event is separate from clsTeam's. Subscribing to one object's notifications says
        ''' nothing about any other instance.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Each call creates a new PropertyChangedEventArgs that carries only the name;
            ' listeners read the new value back through the property getter.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
