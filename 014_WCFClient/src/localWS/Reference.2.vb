' Defines the client-side data contract classes that carry a single team record and a list of
' players between this client and a WCF service. Each public property maps to an XML element in
' the contract namespace given on its class. The DataContractSerializer reads and writes values
' through the DataMember properties. Elements a class does not declare are kept in ExtensionData
' and written back out when the same instance is serialized again. Each setter stores the new
' value and then raises PropertyChanged only when the value differs. The two classes share no
' state; clsAllPlayers only holds an array of clsSinglePlayer records.
Option Strict On
Option Explicit On


Namespace localWS
    
    ''' <summary>
    ''' Name and Namespace fix the XML element name and namespace this type reads and writes, and
    ''' the serializer matches on both, so they must equal what the service sends. The URI follows
    ''' the default pattern the DataContractSerializer builds from a CLR namespace, which is why it
    ''' is given explicitly here instead of coming from this client's own localWS namespace.
    ''' DebuggerStepThrough makes the debugger step over these accessors.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsSingleTeam", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice")>  _
    Public Class clsSingleTeam
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds elements received for this type that have no matching DataMember here.
        ''' NonSerialized keeps it out of field-based serialization, because the
        ''' DataContractSerializer reaches it through the ExtensionData property instead. On an
        ''' instance created with New it stays Nothing until something assigns it.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField on each backing field lets field-based deserialization, which Serializable
        ''' enables, accept a stream that lacks that field. The field is then left at its default, 0
        ''' for numbers and Nothing for strings, instead of failing. The DataContractSerializer
        ''' works through the DataMember properties below rather than these attributes.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PointsField As Integer
        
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
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private bonusPointsField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private clubIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private clubNameField As String
        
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
        ''' Kept as a String rather than a date type, so nothing parses or checks the format on
        ''' receipt; whatever text the service sends is stored as is.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lastchangeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private overallStatusField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private penaltykillOppField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private penaltykillSuccessField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private phoneNumberField As String
        
        ''' <summary>
        ''' This is the only numeric field that is a Double rather than an Integer, so its setter's
        ''' change check follows Double equality rules (see pointsModifier below).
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
        ''' The setter assigns directly, with no change check and no notification, because the
        ''' serializer uses this slot rather than it being a contract value. When an instance is
        ''' sent back, the saved elements are written too, so members this class does not know
        ''' survive the round trip. Browsable(false) hides the property from property grids.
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
        ''' A DataMember without Name or Order uses the property name as the element name and orders
        ''' elements by ordinal string comparison. That is why Points is written before addressCity:
        ''' uppercase 'P' sorts before lowercase 'a'. IsRequired defaults to false, so an element
        ''' the service omits leaves the field at 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Points() As Integer
            Get
                Return Me.PointsField
            End Get
            Set
                ' Integer Equals compares values. Setting Points from 3 to 3 does nothing and
                ' raises nothing, while setting it from 3 to 5 stores 5 and raises 'Points' once.
                If (Me.PointsField.Equals(value) <> true) Then
                    Me.PointsField = value
                    ' The event fires after the field is written, so a handler that reads Points
                    ' back sees the new value. The string must match the property name exactly,
                    ' because listeners look the property up by this name; renaming the property
                    ' means changing this literal as well.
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
                ' Strings are compared by reference, not by text. Assigning Nothing over Nothing
                ' skips the event, but assigning a different String instance with the same text,
                ' such as one built at run time by concatenation, counts as a change and raises
                ' 'addressCity' again.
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
                ' addressNationID and addressNationOlympic are stored independently; nothing here
                ' keeps the two in step, so changing one raises only its own notification.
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
        
        ''' <summary>
        ''' ID properties are plain Integers with no lookup or range check. An ID the service omits
        ''' reads as 0, which cannot be told apart from an ID that really is 0.
        ''' </summary>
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
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property bonusPoints() As Integer
            Get
                Return Me.bonusPointsField
            End Get
            Set
                ' bonusPoints, Points and pointsModifier are three separate stored values. No
                ' member combines them, so setting bonusPoints from 0 to 2 leaves Points unchanged
                ' and raises only 'bonusPoints'.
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
        ''' Each game counter is set on its own, and gamesPlayed is not summed from the won, lost,
        ''' tied, overtime or GWS counts. After gamesWon is set to 4 and gamesLost to 2, gamesPlayed
        ''' still holds whatever value it had before.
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
        
        ''' <summary>
        ''' goalDifference is stored, not derived. Setting goalsScored to 10 and goalsReceived to 4
        ''' leaves goalDifference as it was and raises no 'goalDifference' event; the value may also
        ''' be negative, since nothing here limits its range.
        ''' </summary>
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
        ''' The two goal modifiers are separate Integers and are never applied to goalsReceived or
        ''' goalsScored here. A modifier of -1 leaves goalsReceived unchanged; any adjusted figure
        ''' has to be computed by the caller.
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
        
        ''' <summary>
        ''' Held as plain text with no URI parsing, so a malformed address is accepted here and only
        ''' fails where a caller tries to use it.
        ''' </summary>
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
        
        ''' <summary>
        ''' Double.Equals treats NaN as equal to NaN, unlike the = operator, so assigning Double.NaN
        ''' over NaN raises nothing. 0.0 and -0.0 also compare equal, so switching between them is
        ''' stored only if some other path writes the field, and it is never reported.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pointsModifier() As Double
            Get
                Return Me.pointsModifierField
            End Get
            Set
                If (Me.pointsModifierField.Equals(value) <> true) Then
                    Me.pointsModifierField = value
                    Me.RaisePropertyChanged("pointsModifier")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Opportunities and successes are separate counts, and no ratio is computed here. A caller
        ''' that divides powerplaySuccess by powerplayOpp, or penaltykillSuccess by penaltykillOpp,
        ''' has to handle an opportunity count of 0 itself.
        ''' </summary>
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
        ''' tableRankImprovement is not updated when tableRank changes. Setting tableRank from 5 to
        ''' 3 raises only 'tableRank' and leaves the improvement value as received.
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
        ''' Element names are case-sensitive, so teamSeasonalId and teamid must keep their exact
        ''' casing to bind to what the service sends. The two IDs are stored independently of each
        ''' other.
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
        ''' The event uses the standard PropertyChangedEventHandler type, so any
        ''' INotifyPropertyChanged consumer, such as data binding, can subscribe. The class attaches
        ''' no handler of its own.
        ''' </summary>
        Public Event PropertyChanged As  _
            System.ComponentModel.PropertyChangedEventHandler Implements  _
            System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' RaiseEvent does nothing when no handler is subscribed, so setters can call this without
        ''' a null check. Handlers run synchronously before the setter returns, so an exception
        ''' thrown in a handler comes out of the property assignment, after the field has already
        ''' changed. It is Protected so that a subclass can raise notifications through the same
        ''' event.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' A wrapper contract whose only data is an array of clsSinglePlayer records. It uses the
    ''' element name clsAllPlayers in the same contract namespace as clsSingleTeam, so it must match
    ''' the service's names in the same way.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsAllPlayers", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice")>  _
    Public Class clsAllPlayers
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Each class keeps its own extension data, so unknown elements received for this wrapper
        ''' are stored here and not in the clsSinglePlayer items.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' The field stays Nothing when the service omits the element, and becomes an empty array
        ''' when the element is sent with no items. Callers need to handle both cases before looping
        ''' over it.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private allPlayersField() As clsSinglePlayer
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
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
                Return Me.allPlayersField
            End Get
            Set
                ' Array references are compared, so assigning a new array raises 'allPlayers',
                ' even one holding the same items. Changing an element in place, for example
                ' allPlayers(0) = other, raises nothing because the reference is unchanged.
                If (Object.ReferenceEquals(Me.allPlayersField, value) <> true) Then
                    Me.allPlayersField = value
                    Me.RaisePropertyChanged("allPlayers")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As  _
            System.ComponentModel.PropertyChangedEventHandler Implements  _
            System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' This works the same way as in clsSingleTeam, but each class has its own event. A
        ''' listener on a clsAllPlayers instance is therefore not told about changes inside the
        ''' clsSinglePlayer objects in its array.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
