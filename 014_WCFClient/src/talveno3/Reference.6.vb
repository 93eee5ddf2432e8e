' Defines three data contract classes that this client exchanges with a WCF service: a signature
' block of five strings, one player's statistics row, and one team id paired with an Integer
' array. DataContractSerializer maps each DataMember property to an XML element of the same name
' in the contract namespace. Each class keeps its values in private backing fields. Each setter
' compares the incoming value with the stored one and raises PropertyChanged only when the
' comparison reports a difference. Unrecognised incoming members are held in ExtensionData so they
' go back to the service unchanged. No class validates or derives any value, and each one stores
' exactly what the caller or the serializer assigns.
Option Strict On
Option Explicit On

Imports System.Runtime.Serialization

Namespace talveno3
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsSignatureBlock", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice"),  _
     System.SerializableAttribute()>  _
    Partial Public Class clsSignatureBlock
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds members of an incoming message that this contract does not declare.
        ''' DataContractSerializer fills it on read and writes it back out on write, so extra fields
        ''' from the service survive a receive-modify-send round trip. NonSerialized keeps it out of
        ''' field-based formatters, so a copy made that way loses those members. DebuggerStepThrough
        ''' on the class makes the debugger step over these accessors.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets a field-based formatter accept a stream that lacks this field and
        ''' leave it at its default instead of failing. The same holds for every field below that
        ''' carries the attribute. The data contract path ignores these attributes and goes through
        ''' the DataMember properties.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private dataField As String
        
        ''' <summary>
        ''' The four signature strings, like data, have no length or format checks. Nothing here
        ''' distinguishes an element that was absent from one sent as nil, because both leave the
        ''' field as Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private signatureGoffAField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private signatureGoffBField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private signatureRef1Field As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private signatureRef2Field As String
        
        ''' <summary>
        ''' Browsable(False) hides this member from property grids and designer pickers. It is not a
        ''' DataMember, so it never appears as its own element on the wire.
        ''' </summary>
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                ' This setter assigns without comparison or change notification, unlike the data
                ' properties. Setting it to Nothing drops the carried unknown members from the
                ' next outgoing message.
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A DataMember with no Name uses the property name as the element name, so renaming this
        ''' property changes the wire contract. With no Order set, members are written in ordinal
        ''' alphabetical order, which the field list above already follows.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property data() As String
            Get
                ' The serializer assigns through these setters while reading a message, before any
                ' caller can subscribe. Events raised at that point therefore reach no handler.
                Return Me.dataField
            End Get
            Set
                ' ReferenceEquals compares string instances, not text. A different String object
                ' with the same characters, such as one built at runtime, still counts as a change
                ' and raises the event. Assigning Nothing over Nothing raises nothing.
                If (Object.ReferenceEquals(Me.dataField, value) <> true) Then
                    ' The field is written before the event is raised, so a handler that reads
                    ' data back sees the new value.
                    Me.dataField = value
                    ' This literal must stay identical to the property name, because listeners
                    ' match the changed member on this exact text.
                    Me.RaisePropertyChanged("data")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property signatureGoffA() As String
            Get
                Return Me.signatureGoffAField
            End Get
            Set
                ' Same reference comparison as data. Re-assigning the very same instance raises
                ' nothing, while an equal-text copy raises once.
                If (Object.ReferenceEquals(Me.signatureGoffAField, value) <> true) Then
                    Me.signatureGoffAField = value
                    Me.RaisePropertyChanged("signatureGoffA")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property signatureGoffB() As String
            Get
                Return Me.signatureGoffBField
            End Get
            Set
                If (Object.ReferenceEquals(Me.signatureGoffBField, value) <> true) Then
                    Me.signatureGoffBField = value
                    Me.RaisePropertyChanged("signatureGoffB")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property signatureRef1() As String
            Get
                Return Me.signatureRef1Field
            End Get
            Set
                ' signatureRef1 and signatureRef2 are independent. Setting one never touches or
                ' notifies the other.
                If (Object.ReferenceEquals(Me.signatureRef1Field, value) <> true) Then
                    Me.signatureRef1Field = value
                    Me.RaisePropertyChanged("signatureRef1")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property signatureRef2() As String
            Get
                Return Me.signatureRef2Field
            End Get
            Set
                If (Object.ReferenceEquals(Me.signatureRef2Field, value) <> true) Then
                    Me.signatureRef2Field = value
                    Me.RaisePropertyChanged("signatureRef2")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Handlers run synchronously inside the setter on the caller's thread and finish before
        ''' the assignment statement returns. A slow or throwing handler therefore delays or aborts
        ''' the caller's property write after the field has already changed.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so a derived class or another Partial part of this class can signal changes to
        ''' members it adds. RaiseEvent does nothing when no handler is attached, so no null check
        ''' is needed.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' A new PropertyChangedEventArgs is allocated on every raise, and the sender passed is
            ' always this instance.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsPlayerHiScore", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice"),  _
     System.SerializableAttribute()>  _
    Partial Public Class clsPlayerHiScore
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Counters are Integer and the two rates are Double. An element missing from the message
        ''' leaves its field at 0 or 0.0, which a reader cannot tell apart from a real zero.
        ''' ExtensionData here behaves as in clsSignatureBlock.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private assistsField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private firstNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gamesLostField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gamesPlayedField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gamesTiedField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gamesWonField As Integer
        
        ''' <summary>
        ''' Stored as received. Nothing in this class recomputes it from goalsAgainst or
        ''' playingTime, so the values can disagree if a caller edits only one of them.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalAgainstAverageField As Double
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsAgainstField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsScoredField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsScoredOnPowerPlayField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsScoredWhileShortHandedField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private heightField As Integer
        
        ''' <summary>
        ''' Kept as String rather than Integer, so leading zeros or non-numeric text pass through
        ''' unchanged. Setter changes are detected by reference, like the other strings.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private jerseynrField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lastNameField As String
        
        ''' <summary>
        ''' lastName is written ahead of lastchange because ordinal comparison ranks uppercase N
        ''' (0x4E) below lowercase c (0x63). The serializer uses that same order for the element
        ''' sequence.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lastchangeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private penaltiesGAMIField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private penaltiesMAJORField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private penaltiesMATCHField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private penaltiesMINORField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private penaltiesMISCField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private penaltyMinutesField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private playedAsGKField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private playedAsPrimaryGKField As Integer
        
        ''' <summary>
        ''' An ordinary settable Integer with change notification. Nothing stops it from changing
        ''' after the object is bound, and 0 is both the default and a possible value.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private playeridField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private playingTimeField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private plusMinusField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pointsField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private positionAsSTRField As String
        
        ''' <summary>
        ''' A Double like goalAgainstAverage. It is not derived here from shotsAgainst or
        ''' goalsAgainst.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private savePercentageField As Double
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private shotsAgainstField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private shotsOnGoalField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private teamShortnameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private votingFirstStarField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private votingSecondStarField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private votingThirdStarField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private weightField As Integer
        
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
        Public Property assists() As Integer
            Get
                Return Me.assistsField
            End Get
            Set
                ' Integer.Equals compares values, so assigning 5 over 5 raises nothing and
                ' assigning 6 over 5 raises once. Every Integer property in this class uses this
                ' same value test.
                If (Me.assistsField.Equals(value) <> true) Then
                    Me.assistsField = value
                    Me.RaisePropertyChanged("assists")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property firstName() As String
            Get
                Return Me.firstNameField
            End Get
            Set
                ' Strings in this class use a reference test instead, so an equal-text copy of
                ' firstName still raises PropertyChanged.
                If (Object.ReferenceEquals(Me.firstNameField, value) <> true) Then
                    Me.firstNameField = value
                    Me.RaisePropertyChanged("firstName")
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
        Public Property goalAgainstAverage() As Double
            Get
                Return Me.goalAgainstAverageField
            End Get
            Set
                ' Double.Equals treats NaN as equal to NaN, so assigning NaN twice raises the
                ' event once. It also treats 0.0 and -0.0 as equal, so switching between them
                ' neither stores the new sign nor raises the event.
                If (Me.goalAgainstAverageField.Equals(value) <> true) Then
                    Me.goalAgainstAverageField = value
                    Me.RaisePropertyChanged("goalAgainstAverage")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalsAgainst() As Integer
            Get
                Return Me.goalsAgainstField
            End Get
            Set
                If (Me.goalsAgainstField.Equals(value) <> true) Then
                    Me.goalsAgainstField = value
                    Me.RaisePropertyChanged("goalsAgainst")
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
        Public Property goalsScoredOnPowerPlay() As Integer
            Get
                Return Me.goalsScoredOnPowerPlayField
            End Get
            Set
                If (Me.goalsScoredOnPowerPlayField.Equals(value) <> true) Then
                    Me.goalsScoredOnPowerPlayField = value
                    Me.RaisePropertyChanged("goalsScoredOnPowerPlay")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalsScoredWhileShortHanded() As Integer
            Get
                Return Me.goalsScoredWhileShortHandedField
            End Get
            Set
                If (Me.goalsScoredWhileShortHandedField.Equals(value) <> true) Then
                    Me.goalsScoredWhileShortHandedField = value
                    Me.RaisePropertyChanged("goalsScoredWhileShortHanded")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property height() As Integer
            Get
                Return Me.heightField
            End Get
            Set
                If (Me.heightField.Equals(value) <> true) Then
                    Me.heightField = value
                    Me.RaisePropertyChanged("height")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property jerseynr() As String
            Get
                Return Me.jerseynrField
            End Get
            Set
                If (Object.ReferenceEquals(Me.jerseynrField, value) <> true) Then
                    Me.jerseynrField = value
                    Me.RaisePropertyChanged("jerseynr")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property lastName() As String
            Get
                Return Me.lastNameField
            End Get
            Set
                ' Assigning lastName raises only "lastName". A listener showing a combined name
                ' must also watch firstName.
                If (Object.ReferenceEquals(Me.lastNameField, value) <> true) Then
                    Me.lastNameField = value
                    Me.RaisePropertyChanged("lastName")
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
        Public Property penaltiesGAMI() As Integer
            Get
                Return Me.penaltiesGAMIField
            End Get
            Set
                If (Me.penaltiesGAMIField.Equals(value) <> true) Then
                    Me.penaltiesGAMIField = value
                    Me.RaisePropertyChanged("penaltiesGAMI")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property penaltiesMAJOR() As Integer
            Get
                Return Me.penaltiesMAJORField
            End Get
            Set
                If (Me.penaltiesMAJORField.Equals(value) <> true) Then
                    Me.penaltiesMAJORField = value
                    Me.RaisePropertyChanged("penaltiesMAJOR")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property penaltiesMATCH() As Integer
            Get
                Return Me.penaltiesMATCHField
            End Get
            Set
                If (Me.penaltiesMATCHField.Equals(value) <> true) Then
                    Me.penaltiesMATCHField = value
                    Me.RaisePropertyChanged("penaltiesMATCH")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property penaltiesMINOR() As Integer
            Get
                Return Me.penaltiesMINORField
            End Get
            Set
                If (Me.penaltiesMINORField.Equals(value) <> true) Then
                    Me.penaltiesMINORField = value
                    Me.RaisePropertyChanged("penaltiesMINOR")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property penaltiesMISC() As Integer
            Get
                Return Me.penaltiesMISCField
            End Get
            Set
                If (Me.penaltiesMISCField.Equals(value) <> true) Then
                    Me.penaltiesMISCField = value
                    Me.RaisePropertyChanged("penaltiesMISC")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property penaltyMinutes() As Integer
            Get
                Return Me.penaltyMinutesField
            End Get
            Set
                If (Me.penaltyMinutesField.Equals(value) <> true) Then
                    Me.penaltyMinutesField = value
                    Me.RaisePropertyChanged("penaltyMinutes")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property playedAsGK() As Integer
            Get
                Return Me.playedAsGKField
            End Get
            Set
                If (Me.playedAsGKField.Equals(value) <> true) Then
                    Me.playedAsGKField = value
                    Me.RaisePropertyChanged("playedAsGK")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property playedAsPrimaryGK() As Integer
            Get
                Return Me.playedAsPrimaryGKField
            End Get
            Set
                If (Me.playedAsPrimaryGKField.Equals(value) <> true) Then
                    Me.playedAsPrimaryGKField = value
                    Me.RaisePropertyChanged("playedAsPrimaryGK")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property playerid() As Integer
            Get
                Return Me.playeridField
            End Get
            Set
                ' Changing playerid raises one notification like any other field. No other
                ' property is reset or re-validated with it.
                If (Me.playeridField.Equals(value) <> true) Then
                    Me.playeridField = value
                    Me.RaisePropertyChanged("playerid")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property playingTime() As Integer
            Get
                Return Me.playingTimeField
            End Get
            Set
                If (Me.playingTimeField.Equals(value) <> true) Then
                    Me.playingTimeField = value
                    Me.RaisePropertyChanged("playingTime")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property plusMinus() As Integer
            Get
                Return Me.plusMinusField
            End Get
            Set
                If (Me.plusMinusField.Equals(value) <> true) Then
                    Me.plusMinusField = value
                    Me.RaisePropertyChanged("plusMinus")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property points() As Integer
            Get
                Return Me.pointsField
            End Get
            Set
                ' points is stored independently. No setter here updates it when goalsScored or
                ' assists change, and neither of those setters raises "points".
                If (Me.pointsField.Equals(value) <> true) Then
                    Me.pointsField = value
                    Me.RaisePropertyChanged("points")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property positionAsSTR() As String
            Get
                Return Me.positionAsSTRField
            End Get
            Set
                If (Object.ReferenceEquals(Me.positionAsSTRField, value) <> true) Then
                    Me.positionAsSTRField = value
                    Me.RaisePropertyChanged("positionAsSTR")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property savePercentage() As Double
            Get
                Return Me.savePercentageField
            End Get
            Set
                ' The comparison is exact, so 0.9 followed by 0.9000000000000001 counts as a
                ' change and raises the event, even though the two would look identical when
                ' rounded for display.
                If (Me.savePercentageField.Equals(value) <> true) Then
                    Me.savePercentageField = value
                    Me.RaisePropertyChanged("savePercentage")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property shotsAgainst() As Integer
            Get
                Return Me.shotsAgainstField
            End Get
            Set
                If (Me.shotsAgainstField.Equals(value) <> true) Then
                    Me.shotsAgainstField = value
                    Me.RaisePropertyChanged("shotsAgainst")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property shotsOnGoal() As Integer
            Get
                Return Me.shotsOnGoalField
            End Get
            Set
                If (Me.shotsOnGoalField.Equals(value) <> true) Then
                    Me.shotsOnGoalField = value
                    Me.RaisePropertyChanged("shotsOnGoal")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property teamShortname() As String
            Get
                Return Me.teamShortnameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.teamShortnameField, value) <> true) Then
                    Me.teamShortnameField = value
                    Me.RaisePropertyChanged("teamShortname")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property votingFirstStar() As Integer
            Get
                Return Me.votingFirstStarField
            End Get
            Set
                ' Each voting counter is set and notified on its own. No rule here ties the three
                ' together or to gamesPlayed.
                If (Me.votingFirstStarField.Equals(value) <> true) Then
                    Me.votingFirstStarField = value
                    Me.RaisePropertyChanged("votingFirstStar")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property votingSecondStar() As Integer
            Get
                Return Me.votingSecondStarField
            End Get
            Set
                If (Me.votingSecondStarField.Equals(value) <> true) Then
                    Me.votingSecondStarField = value
                    Me.RaisePropertyChanged("votingSecondStar")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property votingThirdStar() As Integer
            Get
                Return Me.votingThirdStarField
            End Get
            Set
                If (Me.votingThirdStarField.Equals(value) <> true) Then
                    Me.votingThirdStarField = value
                    Me.RaisePropertyChanged("votingThirdStar")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property weight() As Integer
            Get
                Return Me.weightField
            End Get
            Set
                If (Me.weightField.Equals(value) <> true) Then
                    Me.weightField = value
                    Me.RaisePropertyChanged("weight")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Each class declares its own event and helper. A handler attached to one instance never
        ''' hears changes made to another.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Raised only after the field holds the new value, so the handler can read the
            ' property directly.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsSingleTeamFeverValues", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice"),  _
     System.SerializableAttribute()>  _
    Partial Public Class clsSingleTeamFeverValues
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Pairs one teamid with an Integer array. The array length is whatever the service sends
        ''' and is not checked against anything here. ExtensionData works as in the other two
        ''' classes.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Nothing when the element is absent or nil, so readers must check before indexing. An
        ''' empty array is a distinct, non-Nothing value.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private feverValuesField() As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private teamidField As Integer
        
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
        Public Property feverValues() As Integer()
            Get
                ' Returns the stored array itself, not a copy. Writing into the returned array
                ' changes this object's state directly.
                Return Me.feverValuesField
            End Get
            Set
                ' ReferenceEquals on the array means only replacing the whole array raises
                ' PropertyChanged. Writing feverValues(0) = 7 changes the data in place and raises
                ' nothing, while assigning a new array with identical contents raises once.
                If (Object.ReferenceEquals(Me.feverValuesField, value) <> true) Then
                    Me.feverValuesField = value
                    Me.RaisePropertyChanged("feverValues")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property teamid() As Integer
            Get
                Return Me.teamidField
            End Get
            Set
                ' Value comparison. Setting the same teamid again raises nothing, and changing it
                ' does not clear or replace feverValues.
                If (Me.teamidField.Equals(value) <> true) Then
                    Me.teamidField = value
                    Me.RaisePropertyChanged("teamid")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same helper as in the other classes. The literal names passed in must match this class's
        ''' property names, "feverValues" and "teamid".
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
