' Defines two data-contract classes that carry a team record and a list of player records between
' a client and a web service through the DataContractSerializer. Each class keeps one private
' backing field per contract member and exposes it through a DataMember property. The property's
' setter stores a new value and raises PropertyChanged only when it judges the value changed. Each
' class also holds an ExtensionDataObject, so members this contract does not know about survive a
' read-then-write round trip. No member computes anything: counts, ranks and differences are
' stored exactly as received or assigned.
Option Strict On
Option Explicit On

Imports System
Imports System.Runtime.Serialization

Namespace zennevik2SYTAVIO
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsSingleTeam", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice"),  _
     System.SerializableAttribute()>  _
    Partial Public Class clsSingleTeam
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds the service members that did not match any DataMember here during deserialization,
        ''' so they can be written back out unchanged. NonSerialized keeps it out of the
        ''' [Serializable] formatter path. Unknown data is therefore carried only through
        ''' data-contract serialization, where the IExtensibleDataObject implementation below
        ''' reaches it.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets [Serializable] formatters read a stream that lacks this field,
        ''' leaving it at its default. On the data-contract side, DataMember defaults to IsRequired
        ''' False, so a message without Points also leaves 0 here rather than failing. Integer
        ''' fields below default to 0 and String fields to Nothing in the same way.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PointsField As Integer
        
        ''' <summary>
        ''' String fields start as Nothing, not an empty string, when the incoming message omits
        ''' them. Code that reads Length or calls methods on addressCity must handle Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private addressCityField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private addressNationIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private addressNationOlympicField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private addressStreetField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private addressZipcodeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private allianceIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private attributeGrpIDField As Integer
        
        ''' <summary>
        ''' Kept apart from PointsField and pointsModifierField; nothing in this class adds them
        ''' together. Setting bonusPoints leaves Points unchanged.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private bonusPointsField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private clubIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private clubNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private emailAddressField As String
        
        ''' <summary>
        ''' The lost, won and tied counters, and their separate variants, are independent fields. No
        ''' relation to gamesPlayedField is checked: gamesPlayed 10 with gamesWon 3 and gamesLost 3
        ''' is stored as given even though the parts do not add up.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gamesLostField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gamesLostInGWSField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gamesLostInOvertimeField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gamesPlayedField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gamesTiedField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gamesWonField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gamesWonInGWSField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gamesWonInOvertimeField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private globalLongNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private globalShortNameField As String
        
        ''' <summary>
        ''' Stored separately rather than derived from goalsScoredField minus goalsReceivedField.
        ''' With goalsScored 10 and goalsReceived 4, goalDifference still holds whatever was last
        ''' assigned or deserialized, not 6.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalDifferenceField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsReceivedField As Integer
        
        ''' <summary>
        ''' Each modifier field sits beside its base count without being applied to it.
        ''' goalsReceivedModifier 2 does not change what goalsReceived returns.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsReceivedModifierField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsScoredField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsScoredModifierField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private homepageURLField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private jerseyColorStringField As String
        
        ''' <summary>
        ''' Held as plain text. No date parsing or format check happens here, so any string the
        ''' service sends is accepted.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lastchangeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private overallStatusField As String
        
        ''' <summary>
        ''' The opportunity and success pairs carry no enforced relation. penaltykillOpp may be 0
        ''' while penaltykillSuccess is not, so a ratio computed from them elsewhere can meet a zero
        ''' divisor.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private penaltykillOppField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private penaltykillSuccessField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private phoneNumberField As String
        
        ''' <summary>
        ''' The only floating-point member of the contract; every other numeric member is Integer.
        ''' Its change check in the setter therefore follows Double.Equals semantics.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pointsModifierField As Double
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private powerplayOppField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private powerplaySuccessField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private seasonalLongNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private seasonalNationIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private seasonalNationOlympicField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private seasonalShortNameField As String
        
        ''' <summary>
        ''' tableRank and tableRankImprovement are both stored values. The improvement is not
        ''' computed from any earlier rank held by this object.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private tableRankField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private tableRankImprovementField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private teamAccessCodeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private teamSeasonalIdField As Integer
        
        ''' <summary>
        ''' teamid and teamSeasonalId are separate integers. Changing one never updates the other.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private teamidField As Integer
        
        ''' <summary>
        ''' Browsable(false) hides this member from designer property grids. The serializer finds it
        ''' through the IExtensibleDataObject interface rather than by name.
        ''' </summary>
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                ' Unlike the contract properties, this setter has no change check and raises no
                ' PropertyChanged. Assigning extension data is silent to bound views.
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' With no Name given, the wire element is named after the property, so renaming the
        ''' property changes the contract and breaks matching with the service. With no Order given,
        ''' the serializer sorts members by ordinal name comparison. In that sort the capital P in
        ''' Points comes before every lowercase-initial member.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Points() As Integer
            Get
                Return Me.PointsField
            End Get
            Set
                ' Integer.Equals compares values. Assigning 5 when the field already holds 5 does
                ' nothing, while 5 to 6 stores 6 and raises the event once.
                If (Me.PointsField.Equals(value) <> true) Then
                    Me.PointsField = value
                    ' The literal must match the property name exactly, because binding clients
                    ' look the property up by this string. A rename must change both.
                    Me.RaisePropertyChanged("Points")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property addressCity() As String
            Get
                Return Me.addressCityField
            End Get
            Set
                ' String setters compare references, not text. Nothing to Nothing raises no event,
                ' and Nothing to "" raises one. A different string instance with the same
                ' characters as the current value also raises one, even though the visible text is
                ' unchanged.
                If (Object.ReferenceEquals(Me.addressCityField, value) <> true) Then
                    Me.addressCityField = value
                    ' Raised after the field is assigned, so a handler that reads addressCity sees
                    ' the new value.
                    Me.RaisePropertyChanged("addressCity")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property addressNationID() As Integer
            Get
                Return Me.addressNationIDField
            End Get
            Set
                ' Same value comparison as Points. Re-assigning an identical nation ID during a
                ' refresh stays silent.
                If (Me.addressNationIDField.Equals(value) <> true) Then
                    Me.addressNationIDField = value
                    Me.RaisePropertyChanged("addressNationID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property addressNationOlympic() As String
            Get
                Return Me.addressNationOlympicField
            End Get
            Set
                ' Reference comparison again, so re-assigning a freshly read string with identical
                ' content notifies listeners anyway.
                If (Object.ReferenceEquals(Me.addressNationOlympicField, value) <> true) Then
                    Me.addressNationOlympicField = value
                    Me.RaisePropertyChanged("addressNationOlympic")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property addressStreet() As String
            Get
                Return Me.addressStreetField
            End Get
            Set
                If (Object.ReferenceEquals(Me.addressStreetField, value) <> true) Then
                    Me.addressStreetField = value
                    Me.RaisePropertyChanged("addressStreet")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property addressZipcode() As String
            Get
                Return Me.addressZipcodeField
            End Get
            Set
                If (Object.ReferenceEquals(Me.addressZipcodeField, value) <> true) Then
                    Me.addressZipcodeField = value
                    Me.RaisePropertyChanged("addressZipcode")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property allianceID() As Integer
            Get
                Return Me.allianceIDField
            End Get
            Set
                ' Integer IDs default to 0 when the message omits them. This class treats 0 as an
                ' ordinary value and stores it without distinction.
                If (Me.allianceIDField.Equals(value) <> true) Then
                    Me.allianceIDField = value
                    Me.RaisePropertyChanged("allianceID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property attributeGrpID() As Integer
            Get
                Return Me.attributeGrpIDField
            End Get
            Set
                If (Me.attributeGrpIDField.Equals(value) <> true) Then
                    Me.attributeGrpIDField = value
                    Me.RaisePropertyChanged("attributeGrpID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property bonusPoints() As Integer
            Get
                Return Me.bonusPointsField
            End Get
            Set
                ' Independent of Points. A caller that wants a combined total must read both
                ' properties, because neither setter touches the other.
                If (Me.bonusPointsField.Equals(value) <> true) Then
                    Me.bonusPointsField = value
                    Me.RaisePropertyChanged("bonusPoints")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property clubID() As Integer
            Get
                Return Me.clubIDField
            End Get
            Set
                If (Me.clubIDField.Equals(value) <> true) Then
                    Me.clubIDField = value
                    Me.RaisePropertyChanged("clubID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property clubName() As String
            Get
                Return Me.clubNameField
            End Get
            Set
                ' A clubName value of Nothing is a legal state, and the getter returns it
                ' unchanged.
                If (Object.ReferenceEquals(Me.clubNameField, value) <> true) Then
                    Me.clubNameField = value
                    Me.RaisePropertyChanged("clubName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property emailAddress() As String
            Get
                Return Me.emailAddressField
            End Get
            Set
                If (Object.ReferenceEquals(Me.emailAddressField, value) <> true) Then
                    Me.emailAddressField = value
                    Me.RaisePropertyChanged("emailAddress")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gamesLost() As Integer
            Get
                Return Me.gamesLostField
            End Get
            Set
                ' Setting gamesLost does not touch gamesPlayed or the separate lost variants. Each
                ' counter raises only its own change notification.
                If (Me.gamesLostField.Equals(value) <> true) Then
                    Me.gamesLostField = value
                    Me.RaisePropertyChanged("gamesLost")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gamesLostInGWS() As Integer
            Get
                Return Me.gamesLostInGWSField
            End Get
            Set
                If (Me.gamesLostInGWSField.Equals(value) <> true) Then
                    Me.gamesLostInGWSField = value
                    Me.RaisePropertyChanged("gamesLostInGWS")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gamesLostInOvertime() As Integer
            Get
                Return Me.gamesLostInOvertimeField
            End Get
            Set
                If (Me.gamesLostInOvertimeField.Equals(value) <> true) Then
                    Me.gamesLostInOvertimeField = value
                    Me.RaisePropertyChanged("gamesLostInOvertime")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gamesPlayed() As Integer
            Get
                Return Me.gamesPlayedField
            End Get
            Set
                ' No lower bound is enforced, so negative counts are stored like any other
                ' integer.
                If (Me.gamesPlayedField.Equals(value) <> true) Then
                    Me.gamesPlayedField = value
                    Me.RaisePropertyChanged("gamesPlayed")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gamesTied() As Integer
            Get
                Return Me.gamesTiedField
            End Get
            Set
                If (Me.gamesTiedField.Equals(value) <> true) Then
                    Me.gamesTiedField = value
                    Me.RaisePropertyChanged("gamesTied")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gamesWon() As Integer
            Get
                Return Me.gamesWonField
            End Get
            Set
                If (Me.gamesWonField.Equals(value) <> true) Then
                    Me.gamesWonField = value
                    Me.RaisePropertyChanged("gamesWon")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gamesWonInGWS() As Integer
            Get
                Return Me.gamesWonInGWSField
            End Get
            Set
                If (Me.gamesWonInGWSField.Equals(value) <> true) Then
                    Me.gamesWonInGWSField = value
                    Me.RaisePropertyChanged("gamesWonInGWS")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gamesWonInOvertime() As Integer
            Get
                Return Me.gamesWonInOvertimeField
            End Get
            Set
                If (Me.gamesWonInOvertimeField.Equals(value) <> true) Then
                    Me.gamesWonInOvertimeField = value
                    Me.RaisePropertyChanged("gamesWonInOvertime")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property globalLongName() As String
            Get
                Return Me.globalLongNameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.globalLongNameField, value) <> true) Then
                    Me.globalLongNameField = value
                    Me.RaisePropertyChanged("globalLongName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property globalShortName() As String
            Get
                Return Me.globalShortNameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.globalShortNameField, value) <> true) Then
                    Me.globalShortNameField = value
                    Me.RaisePropertyChanged("globalShortName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalDifference() As Integer
            Get
                Return Me.goalDifferenceField
            End Get
            Set
                ' A direct setter for a stored difference. The value can disagree with goalsScored
                ' minus goalsReceived, and no event fires for goalDifference when only the goal
                ' counts change.
                If (Me.goalDifferenceField.Equals(value) <> true) Then
                    Me.goalDifferenceField = value
                    Me.RaisePropertyChanged("goalDifference")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalsReceived() As Integer
            Get
                Return Me.goalsReceivedField
            End Get
            Set
                If (Me.goalsReceivedField.Equals(value) <> true) Then
                    Me.goalsReceivedField = value
                    Me.RaisePropertyChanged("goalsReceived")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalsReceivedModifier() As Integer
            Get
                Return Me.goalsReceivedModifierField
            End Get
            Set
                ' Changing the modifier raises "goalsReceivedModifier" only. Listeners bound to
                ' goalsReceived are not notified, since that value is unaffected.
                If (Me.goalsReceivedModifierField.Equals(value) <> true) Then
                    Me.goalsReceivedModifierField = value
                    Me.RaisePropertyChanged("goalsReceivedModifier")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalsScored() As Integer
            Get
                Return Me.goalsScoredField
            End Get
            Set
                ' Any integer is accepted, including negatives.
                If (Me.goalsScoredField.Equals(value) <> true) Then
                    Me.goalsScoredField = value
                    Me.RaisePropertyChanged("goalsScored")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalsScoredModifier() As Integer
            Get
                Return Me.goalsScoredModifierField
            End Get
            Set
                If (Me.goalsScoredModifierField.Equals(value) <> true) Then
                    Me.goalsScoredModifierField = value
                    Me.RaisePropertyChanged("goalsScoredModifier")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property homepageURL() As String
            Get
                Return Me.homepageURLField
            End Get
            Set
                ' Stored as text with no URL validation.
                If (Object.ReferenceEquals(Me.homepageURLField, value) <> true) Then
                    Me.homepageURLField = value
                    Me.RaisePropertyChanged("homepageURL")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property jerseyColorString() As String
            Get
                Return Me.jerseyColorStringField
            End Get
            Set
                If (Object.ReferenceEquals(Me.jerseyColorStringField, value) <> true) Then
                    Me.jerseyColorStringField = value
                    Me.RaisePropertyChanged("jerseyColorString")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property lastchange() As String
            Get
                Return Me.lastchangeField
            End Get
            Set
                ' The text is compared by reference, not parsed or normalized, so two spellings of
                ' the same moment count as different values.
                If (Object.ReferenceEquals(Me.lastchangeField, value) <> true) Then
                    Me.lastchangeField = value
                    Me.RaisePropertyChanged("lastchange")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property overallStatus() As String
            Get
                Return Me.overallStatusField
            End Get
            Set
                If (Object.ReferenceEquals(Me.overallStatusField, value) <> true) Then
                    Me.overallStatusField = value
                    Me.RaisePropertyChanged("overallStatus")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property penaltykillOpp() As Integer
            Get
                Return Me.penaltykillOppField
            End Get
            Set
                ' Value comparison on Integer; a repeated assignment of the same count is silent.
                If (Me.penaltykillOppField.Equals(value) <> true) Then
                    Me.penaltykillOppField = value
                    Me.RaisePropertyChanged("penaltykillOpp")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property penaltykillSuccess() As Integer
            Get
                Return Me.penaltykillSuccessField
            End Get
            Set
                If (Me.penaltykillSuccessField.Equals(value) <> true) Then
                    Me.penaltykillSuccessField = value
                    Me.RaisePropertyChanged("penaltykillSuccess")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property phoneNumber() As String
            Get
                Return Me.phoneNumberField
            End Get
            Set
                If (Object.ReferenceEquals(Me.phoneNumberField, value) <> true) Then
                    Me.phoneNumberField = value
                    Me.RaisePropertyChanged("phoneNumber")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pointsModifier() As Double
            Get
                Return Me.pointsModifierField
            End Get
            Set
                ' Double.Equals treats NaN as equal to NaN, so assigning NaN over NaN raises
                ' nothing. It also treats 0.0 and -0.0 as equal, so switching between them neither
                ' stores nor notifies.
                If (Me.pointsModifierField.Equals(value) <> true) Then
                    Me.pointsModifierField = value
                    ' Raised only after the Double comparison reports a real change, for example
                    ' 1.5 to 2.0.
                    Me.RaisePropertyChanged("pointsModifier")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property powerplayOpp() As Integer
            Get
                Return Me.powerplayOppField
            End Get
            Set
                If (Me.powerplayOppField.Equals(value) <> true) Then
                    Me.powerplayOppField = value
                    Me.RaisePropertyChanged("powerplayOpp")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property powerplaySuccess() As Integer
            Get
                Return Me.powerplaySuccessField
            End Get
            Set
                ' powerplaySuccess is stored independently of powerplayOpp; a success count larger
                ' than the opportunity count is accepted.
                If (Me.powerplaySuccessField.Equals(value) <> true) Then
                    Me.powerplaySuccessField = value
                    Me.RaisePropertyChanged("powerplaySuccess")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property seasonalLongName() As String
            Get
                Return Me.seasonalLongNameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.seasonalLongNameField, value) <> true) Then
                    Me.seasonalLongNameField = value
                    Me.RaisePropertyChanged("seasonalLongName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property seasonalNationID() As Integer
            Get
                Return Me.seasonalNationIDField
            End Get
            Set
                If (Me.seasonalNationIDField.Equals(value) <> true) Then
                    Me.seasonalNationIDField = value
                    Me.RaisePropertyChanged("seasonalNationID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property seasonalNationOlympic() As String
            Get
                Return Me.seasonalNationOlympicField
            End Get
            Set
                If (Object.ReferenceEquals(Me.seasonalNationOlympicField, value) <> true) Then
                    Me.seasonalNationOlympicField = value
                    Me.RaisePropertyChanged("seasonalNationOlympic")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property seasonalShortName() As String
            Get
                Return Me.seasonalShortNameField
            End Get
            Set
                ' All four seasonal members change independently of their global and address
                ' counterparts. Setting seasonalShortName leaves globalShortName as it was.
                If (Object.ReferenceEquals(Me.seasonalShortNameField, value) <> true) Then
                    Me.seasonalShortNameField = value
                    Me.RaisePropertyChanged("seasonalShortName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property tableRank() As Integer
            Get
                Return Me.tableRankField
            End Get
            Set
                ' The rank is a stored value. Setting it does not update tableRankImprovement.
                If (Me.tableRankField.Equals(value) <> true) Then
                    Me.tableRankField = value
                    Me.RaisePropertyChanged("tableRank")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property tableRankImprovement() As Integer
            Get
                Return Me.tableRankImprovementField
            End Get
            Set
                ' Accepts negative values, and the sign is stored unchanged.
                If (Me.tableRankImprovementField.Equals(value) <> true) Then
                    Me.tableRankImprovementField = value
                    Me.RaisePropertyChanged("tableRankImprovement")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property teamAccessCode() As String
            Get
                Return Me.teamAccessCodeField
            End Get
            Set
                ' Treated like every other string member: reference-compared, stored as given, and
                ' written into the outgoing message by the serializer.
                If (Object.ReferenceEquals(Me.teamAccessCodeField, value) <> true) Then
                    Me.teamAccessCodeField = value
                    Me.RaisePropertyChanged("teamAccessCode")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property teamSeasonalId() As Integer
            Get
                Return Me.teamSeasonalIdField
            End Get
            Set
                If (Me.teamSeasonalIdField.Equals(value) <> true) Then
                    Me.teamSeasonalIdField = value
                    Me.RaisePropertyChanged("teamSeasonalId")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property teamid() As Integer
            Get
                Return Me.teamidField
            End Get
            Set
                ' teamid's setter follows the same value-equality rule as the other Integer
                ' members.
                If (Me.teamidField.Equals(value) <> true) Then
                    Me.teamidField = value
                    Me.RaisePropertyChanged("teamid")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' VB backs this event with a hidden PropertyChangedEvent field. RaisePropertyChanged reads
        ''' that field directly.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' The single funnel for change notifications from every setter in this class. Protected
        ''' access lets derived classes raise events for their own members under the same rules.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Delegates are immutable, so this local snapshot cannot become Nothing between the
            ' test and the call. A handler removed on another thread in that gap therefore cannot
            ' cause a NullReferenceException.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers the call is a no-op. An instance just produced by the serializer
            ' has no handlers attached, so setters run during deserialization raise nothing.
            If (Not (propertyChanged) Is Nothing) Then
                ' Passes Me as sender so a handler shared by several team objects can tell which
                ' one changed.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsAllPlayers", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice"),  _
     System.SerializableAttribute()>  _
    Partial Public Class clsAllPlayers
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Captures unknown members of the player-list message for re-serialization. As in the team
        ''' class, it is excluded from the [Serializable] formatter path.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Nothing when the incoming message lacks this member. Reading allPlayers.Length or
        ''' looping over it on such an instance throws a NullReferenceException.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private allPlayersField() As clsSinglePlayer
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                ' Assigns without a change check or notification, matching the team class.
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The wire name is the property name. Renaming it breaks matching with the service
        ''' contract.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property allPlayers() As clsSinglePlayer()
            Get
                Return Me.allPlayersField
            End Get
            Set
                ' Compares array references. Replacing an element inside the current array, or
                ' changing a player's data, raises nothing. Only assigning a different array, or
                ' Nothing over a non-empty reference, notifies listeners.
                If (Object.ReferenceEquals(Me.allPlayersField, value) <> true) Then
                    Me.allPlayersField = value
                    ' Listeners learn only that the array reference changed. They must re-read the
                    ' whole array, because no per-element notification exists here.
                    Me.RaisePropertyChanged("allPlayers")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Backed by a hidden PropertyChangedEvent field of this class, separate from the team
        ''' class's event.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Snapshots the handler list, so concurrent removal of a handler cannot make the
            ' invocation fail.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' Raised with this list object as sender and "allPlayers" as the only name this
                ' class ever reports.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
