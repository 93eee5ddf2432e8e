' Describes the data contracts for team and player lists exchanged with a web service: a wrapper
' that holds an array of team records, the team record with its standings, naming, nation and
' contact fields, and a wrapper that holds an array of player records. DataContractSerializer
' fills each object through its public property setters, matching XML elements to property names,
' and puts any element it does not recognise into the ExtensionData bag, so an object that is
' received and sent back keeps that content. Every data setter compares the new value with the
' stored one and, only when they differ, stores it and raises PropertyChanged with the property's
' name, so bound views can refresh. The three types share no state. A wrapper keeps only a
' reference to the array it was given, so the records inside are the same objects that callers
' read and change.
Option Strict On
Option Explicit On


Namespace zennevik2WS
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsAllTeams", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice"),  _
     System.SerializableAttribute()>  _
    Partial Public Class clsAllTeams
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds XML elements from an incoming message that matched no data member. NonSerialized
        ''' keeps this field out of the field-based path opened by the Serializable attribute, so
        ''' only the data contract serializer carries it, through IExtensibleDataObject.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets field-based deserialization accept a stream that lacks this field,
        ''' leaving it Nothing. After any kind of deserialization the array may be Nothing or empty,
        ''' so code that loops over allTeams must handle both cases.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private allTeamsField() As clsSingleTeam
        
        ''' <summary>
        ''' Hidden from designers and property grids. The data contract serializer assigns it after
        ''' reading and writes its content back out when serializing the same instance, so clearing
        ''' or replacing it drops the unknown elements on the next send. Unlike the data setters,
        ''' this setter raises no change notification.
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
        ''' With no Name argument, the XML element name is the property name, allTeams, matched
        ''' case-sensitively. Renaming the property changes the name on the wire, and the service's
        ''' element would then land in ExtensionData instead of here. The member is not marked
        ''' required, so a missing element just leaves the array unset.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property allTeams() As clsSingleTeam()
            Get
                ' Returns the held array itself, not a copy, so writing to one of its elements
                ' changes this object's data without raising PropertyChanged.
                Return Me.allTeamsField
            End Get
            Set
                ' Compares array identity, not contents. Changing an element of the held array and
                ' then assigning that same array again raises nothing, while assigning a new array
                ' with identical elements does raise the event.
                If (Object.ReferenceEquals(Me.allTeamsField, value) <> true) Then
                    Me.allTeamsField = value
                    ' The string must match the property name exactly, because listeners use it to
                    ' decide which value to read again.
                    Me.RaisePropertyChanged("allTeams")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Raised synchronously from the setters, on whatever thread performs the assignment. That
        ''' includes the serializer while it fills a new object, although such an object usually has
        ''' no handlers yet.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' In VB, RaiseEvent does nothing when no handler is attached, so no null check is needed.
        ''' Protected lets other parts of this partial class, or subclasses, raise the event for
        ''' properties they add.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsSingleTeam", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice"),  _
     System.SerializableAttribute()>  _
    Partial Public Class clsSingleTeam
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Per instance. A team created locally with New starts with Nothing here and sends only
        ''' its declared members.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' This backing field is capitalised, unlike the others, but the wire name comes from the
        ''' Points property, not from the field. With no Order set, data members are ordered by
        ''' ordinal name comparison, where uppercase sorts before lowercase, so Points precedes
        ''' addressCity in the XML. When reading, an element that arrives out of that order is not
        ''' bound to its member.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PointsField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private addressCityField As String
        
        ''' <summary>
        ''' An Integer, so a missing element leaves 0, which cannot be told apart from an actual
        ''' value of 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private addressNationIDField As Integer
        
        ''' <summary>
        ''' Kept as plain text next to the numeric addressNationID. Nothing here checks that the two
        ''' agree.
        ''' </summary>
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
        ''' Stored separately from Points. Nothing in this class adds it to Points, so any total
        ''' must be computed by the caller.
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
        ''' The game counters are independent fields. gamesPlayed is not derived from the won, lost
        ''' and tied counts, and the overtime and GWS splits are not subtracted from the plain
        ''' totals here.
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
        ''' Stored as received, not computed. With goalsScored at 40 and goalsReceived at 31, it
        ''' holds whatever the service sent, and setting either goal count later leaves it unchanged
        ''' rather than making it 9.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalDifferenceField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsReceivedField As Integer
        
        ''' <summary>
        ''' The modifier fields are separate adjustments. Nothing in this class applies them to
        ''' goalsReceived or goalsScored.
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
        ''' Held as a string, so no date parsing happens on read. Comparing two values compares
        ''' their text.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lastchangeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private overallStatusField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private phoneNumberField As String
        
        ''' <summary>
        ''' The only Double member, so unlike the Integer counts it can carry fractional values.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pointsModifierField As Double
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private seasonalLongNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private seasonalNationIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private seasonalNationOlympicField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private seasonalShortNameField As String
        
        ''' <summary>
        ''' Held as sent. It is not recalculated when Points or any goal field changes.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private tableRankField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private teamAccessCodeField As String
        
        ''' <summary>
        ''' In ordinal order, teamSeasonalId comes before teamid because uppercase S sorts below
        ''' lowercase i, so the XML carries these two elements in that order.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private teamSeasonalIdField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private teamidField As Integer
        
        ''' <summary>
        ''' Filled by the serializer only when the incoming team element has child elements that
        ''' this class does not declare.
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
        ''' The element name Points is case-sensitive, so a service that sent points in lowercase
        ''' would not bind to this property.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Points() As Integer
            Get
                Return Me.PointsField
            End Get
            Set
                ' Integer.Equals compares values. If Points already holds 3, setting it to 3
                ' raises nothing, while changing it to 4 raises one PropertyChanged carrying
                ' Points.
                If (Me.PointsField.Equals(value) <> true) Then
                    Me.PointsField = value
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
                ' Strings are compared by reference, not by text. Assigning Nothing when the field
                ' is already Nothing raises nothing, but assigning a separately built string with
                ' the same letters as the current city still raises the event.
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
                ' Value comparison, so assigning the current nation ID again is silent.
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
                ' Each address part is set and notified on its own. Replacing a whole address
                ' therefore raises up to four separate events, and a listener may see a mix of old
                ' and new parts between them.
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
                ' Each counter raises its own notification. Setting gamesWon and then gamesPlayed
                ' produces two events, and a listener that reads both after the first event sees
                ' the new won count with the old played count.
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
                ' Setting goalDifference does not touch goalsScored or goalsReceived, and the
                ' reverse also holds.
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
                ' Reference comparison applies here as well. Copying this value from another team
                ' object raises the event whenever that object's string is a different instance.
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
                ' Double.Equals treats NaN as equal to NaN, so assigning NaN twice raises only
                ' once. It also treats 0.0 and -0.0 as equal, so switching between them is silent.
                If (Me.pointsModifierField.Equals(value) <> true) Then
                    Me.pointsModifierField = value
                    Me.RaisePropertyChanged("pointsModifier")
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
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property tableRank() As Integer
            Get
                Return Me.tableRankField
            End Get
            Set
                ' Only this setter raises tableRank. A change to Points never does.
                If (Me.tableRankField.Equals(value) <> true) Then
                    Me.tableRankField = value
                    Me.RaisePropertyChanged("tableRank")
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
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property teamSeasonalId() As Integer
            Get
                Return Me.teamSeasonalIdField
            End Get
            Set
                ' Changing the seasonal ID raises only teamSeasonalId. The teamid member is left
                ' as it is.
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
                ' An ID that changes raises teamid only. No other member reacts to a new key.
                If (Me.teamidField.Equals(value) <> true) Then
                    Me.teamidField = value
                    Me.RaisePropertyChanged("teamid")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Shared by every property of the team. Handlers tell members apart by PropertyName.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Handlers run in subscription order before the setter returns. A handler that assigns
            ' another property of the same team starts a nested notification inside the current
            ' one.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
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
        ''' A player list built locally starts with Nothing here, and only a deserialized list can
        ''' carry unknown elements back to the service.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Holds the array reference as given, with no copy. Changes made through the caller's
        ''' reference to the same array show up through allPlayers.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private allPlayersField() As clsSinglePlayer
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                ' Assigned without comparison or notification, so replacing the bag is invisible
                ' to listeners.
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Wire name allPlayers. As the only data member, it has no ordering constraint against
        ''' other members.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property allPlayers() As clsSinglePlayer()
            Get
                ' The returned array is the live one, so sorting it in place reorders this
                ' object's players without raising any event.
                Return Me.allPlayersField
            End Get
            Set
                ' A Nothing-to-Nothing assignment is silent. Assigning a new array after a refresh
                ' from the service always notifies, even when the same players came back.
                If (Object.ReferenceEquals(Me.allPlayersField, value) <> true) Then
                    Me.allPlayersField = value
                    ' Listeners learn only that the whole array changed, not which players were
                    ' added or removed.
                    Me.RaisePropertyChanged("allPlayers")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Raised only by allPlayers. ExtensionData never raises it.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Raised synchronously before the allPlayers setter returns, so a handler sees the new
            ' array already stored.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
