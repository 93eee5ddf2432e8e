' Carries data between this client and a web service through the DataContractSerializer.
' clsSingleTeam holds one team's identity, contact details and standings statistics, and
' clsAllPlayers wraps an array of clsSinglePlayer. The serializer reads and writes each public
' property tagged DataMember, so its setter also runs while a message is deserialized. Every such
' setter compares the incoming value with the stored one and, only when they differ, stores it and
' calls RaisePropertyChanged with the property's name, which raises PropertyChanged for bound
' listeners. Elements from the service that match no member are kept in ExtensionData so they
' survive a round trip.
Option Strict On
Option Explicit On

Imports System
Imports System.Runtime.Serialization

Namespace zennevik2EBELtest
    
    ''' <summary>
    ''' The contract Name and Namespace here, not the VB class name, are what the serializer matches
    ''' against incoming XML elements, so changing either stops service messages from mapping onto
    ''' this class. DebuggerStepThrough makes the debugger step over these accessors. Serializable
    ''' also allows formatter-based serialization, which works on the private fields rather than the
    ''' properties.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsSingleTeam", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice"),  _
     System.SerializableAttribute()>  _
    Public Class clsSingleTeam
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds elements that arrived in a message but match no DataMember of this class, so they
        ''' are written back out when the object is serialized again. NonSerialized keeps this field
        ''' out of formatter-based serialization, which covers only the data fields below.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField on this and every following backing field lets formatter deserialization
        ''' succeed when the stream lacks the field. The field is then left at its default: 0 for
        ''' numbers and Nothing for strings. The DataContractSerializer itself goes through the
        ''' DataMember properties, not these fields.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PointsField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private addressCityField As String
        
        ''' <summary>
        ''' addressNationID and addressNationOlympic are separate members, and nothing in this class
        ''' keeps the one consistent with the other.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private addressNationIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private addressNationOlympicField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private addressStreetField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private addressZipcodeField As String
        
        ''' <summary>
        ''' An Integer ID of 0 cannot be told apart from an absent member, because a missing element
        ''' leaves this field at its default of 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private allianceIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private attributeGrpIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private bonusPointsField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private clubIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private clubNameField As String
        
        ''' <summary>
        ''' Stored exactly as received: the setter does no format validation and accepts any text or
        ''' Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private emailAddressField As String
        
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
        ''' Stored as received, not computed. Nothing here keeps it equal to goalsScored minus
        ''' goalsReceived, so changing either of those leaves this value unchanged and raises no
        ''' notification for it.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalDifferenceField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsReceivedField As Integer
        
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
        ''' Kept as a String. This class does no date parsing or validation, so whatever text the
        ''' service sends is stored as it is.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lastchangeField As String
        
        ''' <summary>
        ''' Free text rather than an enumeration; this class does not restrict which values appear.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private overallStatusField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private penaltykillOppField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private penaltykillSuccessField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private phoneNumberField As String
        
        ''' <summary>
        ''' The only Double in the class; its setter's equality rules differ from the Integer ones,
        ''' as noted there.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pointsModifierField As Double
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private powerplayOppField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private powerplaySuccessField As Integer
        
        ''' <summary>
        ''' The seasonal names and nation fields sit beside the global and address ones. Each is an
        ''' independent member, and none falls back to another when it is Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private seasonalLongNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private seasonalNationIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private seasonalNationOlympicField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private seasonalShortNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private tableRankField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private tableRankImprovementField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private teamAccessCodeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private teamSeasonalIdField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private teamidField As Integer
        
        ''' <summary>
        ''' Implements IExtensibleDataObject. The serializer assigns this property during
        ''' deserialization and reads it back when serializing. Unlike the data properties, it
        ''' assigns without comparing and raises no PropertyChanged.
        ''' </summary>
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' With no Order set, the DataContractSerializer writes members in ordinal alphabetical
        ''' order, so Points comes first: 'P' (0x50) sorts before every lowercase initial, such as
        ''' 'a' (0x61) in addressCity. Renaming a property changes both its element name and its
        ''' position on the wire.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Points() As Integer
            Get
                Return Me.PointsField
            End Get
            Set
                ' Integer.Equals compares by value. Assigning 3 when Points is already 3 stores
                ' nothing and raises no event, while changing 3 to 4 stores 4 and raises
                ' PropertyChanged with "Points".
                If (Me.PointsField.Equals(value) <> true) Then
                    Me.PointsField = value
                    ' The literal must match the property name exactly, because bindings look the
                    ' property up by this string. A rename that misses the literal leaves
                    ' listeners refreshing the wrong property or none.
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
                ' Strings are compared by reference, not content. Two separately built strings
                ' with the same characters count as different, so the value is stored again and
                ' PropertyChanged is raised. Assigning Nothing over Nothing raises nothing.
                If (Object.ReferenceEquals(Me.addressCityField, value) <> true) Then
                    Me.addressCityField = value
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
        
        ''' <summary>
        ''' Held apart from Points. Setting it neither changes Points nor raises a notification for
        ''' Points.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property bonusPoints() As Integer
            Get
                Return Me.bonusPointsField
            End Get
            Set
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
        
        ''' <summary>
        ''' The game counters are independent fields: played, won, lost, tied, and the overtime and
        ''' GWS splits. gamesPlayed is not derived from the others, and no setter checks that they
        ''' add up.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gamesLost() As Integer
            Get
                Return Me.gamesLostField
            End Get
            Set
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
        
        ''' <summary>
        ''' Both goals modifiers are plain Integers kept beside goalsScored and goalsReceived. This
        ''' class applies neither of them to the raw counts.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalsReceivedModifier() As Integer
            Get
                Return Me.goalsReceivedModifierField
            End Get
            Set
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
        
        ''' <summary>
        ''' Opportunities and successes are two separate Integers. No ratio is computed here, and
        ''' nothing stops the success count from exceeding the opportunities.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property penaltykillOpp() As Integer
            Get
                Return Me.penaltykillOppField
            End Get
            Set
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
                ' Double.Equals treats NaN as equal to NaN, unlike the = operator, so assigning
                ' NaN twice raises PropertyChanged only the first time. The comparison is exact,
                ' so 0.1 + 0.2 assigned over 0.3 counts as a change and is stored.
                If (Me.pointsModifierField.Equals(value) <> true) Then
                    Me.pointsModifierField = value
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
                If (Object.ReferenceEquals(Me.seasonalShortNameField, value) <> true) Then
                    Me.seasonalShortNameField = value
                    Me.RaisePropertyChanged("seasonalShortName")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' tableRank and tableRankImprovement are stored separately, so setting a new rank does not
        ''' update the improvement value.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property tableRank() As Integer
            Get
                Return Me.tableRankField
            End Get
            Set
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
                If (Object.ReferenceEquals(Me.teamAccessCodeField, value) <> true) Then
                    Me.teamAccessCodeField = value
                    Me.RaisePropertyChanged("teamAccessCode")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' teamSeasonalId and teamid are distinct members, and neither is derived from the other.
        ''' In ordinal order 'S' (0x53) sorts before 'i' (0x69), so teamSeasonalId is written before
        ''' teamid.
        ''' </summary>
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
                If (Me.teamidField.Equals(value) <> true) Then
                    Me.teamidField = value
                    Me.RaisePropertyChanged("teamid")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Raised synchronously on whichever thread runs the setter. When the serializer builds an
        ''' object, it calls the setters before any handler can be attached, so deserialization
        ''' itself raises nothing a listener sees.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so that a derived class can raise notifications for its own members.
        ''' RaiseEvent with no subscribed handlers does nothing, so no Nothing check is needed
        ''' before it.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Uses the same contract namespace as clsSingleTeam. The name clsAllPlayers is what the
    ''' service's XML must carry for this wrapper to be matched.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsAllPlayers", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice"),  _
     System.SerializableAttribute()>  _
    Public Class clsAllPlayers
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Holds the array reference given to the setter or produced by the serializer. It is
        ''' Nothing when the member was absent from the message.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private allPlayersField() As clsSinglePlayer
        
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property allPlayers() As clsSinglePlayer()
            Get
                ' Returns the stored array itself, so callers can change its elements in place
                ' without going through the setter.
                Return Me.allPlayersField
            End Get
            Set
                ' Only array references are compared. Changing an element of the current array
                ' raises nothing, because the reference is unchanged. Only assigning a different
                ' array, or Nothing, raises "allPlayers". The caller's array is stored directly,
                ' so the caller's later edits to it appear here without any notification.
                If (Object.ReferenceEquals(Me.allPlayersField, value) <> true) Then
                    Me.allPlayersField = value
                    Me.RaisePropertyChanged("allPlayers")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Listeners here hear only when allPlayers is reassigned. Nothing in this class forwards
        ''' notifications from the player objects inside the array.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same helper as in clsSingleTeam, repeated here because each class declares its own
        ''' PropertyChanged event.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
