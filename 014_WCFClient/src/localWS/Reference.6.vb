' Defines three serializable data classes that carry values between this client and a remote
' service: a block of five text values, one player's statistics record, and a team identifier
' paired with an integer array. Each class keeps its values in private backing fields and exposes
' them through properties marked as data members, so the data contract serializer reads and writes
' the wire format through those getters and setters. Each data-member setter compares the incoming
' value with the stored one and, only when it differs, stores it and then calls
' RaisePropertyChanged, which fires PropertyChanged for any subscribers. Each class also holds an
' ExtensionData slot so that incoming elements it has no member for survive a read, edit and write
' round trip.
Option Strict On
Option Explicit On


Namespace localWS
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsSignatureBlock", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice"),  _
     System.SerializableAttribute()>  _
    Partial Public Class clsSignatureBlock
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds incoming elements that match no data member of this class. The serializer fills it
        ''' on read and writes its contents back on the next write, so extra values from a newer
        ''' contract are kept when an object is received, changed and sent back. NonSerialized keeps
        ''' it out of the formatter-based serialization that the Serializable attribute enables, so
        ''' that path carries only the known fields.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets formatter-based deserialization accept a stream that lacks this
        ''' field, leaving it at Nothing instead of failing; every backing field in this file
        ''' carries the same attribute. With the data contract serializer, a missing element
        ''' likewise leaves the field at its default, because no data member here is marked as
        ''' required.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private dataField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private signatureGoffAField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private signatureGoffBField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private signatureRef1Field As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private signatureRef2Field As String
        
        ''' <summary>
        ''' Browsable(False) hides this property from property grids and designers. It is not a data
        ''' member, so it never becomes an element of its own; the serializer reaches it only
        ''' through the IExtensibleDataObject interface.
        ''' </summary>
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                ' Unlike the data-member setters, this one stores unconditionally and raises no
                ' PropertyChanged, so replacing the extension data is invisible to subscribers.
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A DataMember with no Name takes the property name, with the same casing, as its element
        ''' name, so renaming this property renames the wire element and breaks agreement with the
        ''' service contract. With no Order given, members are written in ordinal order of their
        ''' names, here data, signatureGoffA, signatureGoffB, signatureRef1, signatureRef2.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property data() As String
            Get
                Return Me.dataField
            End Get
            Set
                ' Strings are compared by reference, not by content. Assigning a different String
                ' instance that holds the same text still stores it and raises the event.
                ' Assigning the very same instance, or Nothing when the field is already Nothing,
                ' changes nothing and raises nothing.
                If (Object.ReferenceEquals(Me.dataField, value) <> true) Then
                    Me.dataField = value
                    ' The string passed must match the property name exactly, because listeners
                    ' such as data binding identify the changed property by this text alone; a
                    ' misspelling raises the event without any error but names a property that
                    ' does not exist.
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
                If (Object.ReferenceEquals(Me.signatureGoffAField, value) <> true) Then
                    ' The field is stored before the event is raised, so a handler that reads
                    ' signatureGoffA back inside its callback already sees the new value.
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
                ' For example, if signatureRef1 holds one instance of "ABC" and a caller assigns
                ' another "ABC" built at run time with a StringBuilder, ReferenceEquals is False,
                ' so the value is stored and one event named signatureRef1 fires even though the
                ' text did not change.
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
                ' Setting signatureRef2 to Nothing while it holds text raises one event; setting
                ' Nothing again raises none, because ReferenceEquals of two Nothing references is
                ' True.
                If (Object.ReferenceEquals(Me.signatureRef2Field, value) <> true) Then
                    Me.signatureRef2Field = value
                    Me.RaisePropertyChanged("signatureRef2")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Each class declares its own event rather than inheriting one. VB's RaiseEvent does
        ''' nothing when no handler is attached, so the setters can run with no subscribers,
        ''' including while the serializer calls them during deserialization.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so that subclasses, or other parts of this partial class, can announce changes
        ''' the same way. The event is raised synchronously on the calling thread, so every handler
        ''' finishes before the setter that called this returns.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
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
        ''' Follows the same pattern as clsSignatureBlock: one backing field per statistic, each
        ''' exposed as a data member named after its property. Value-type fields default to 0 and
        ''' strings to Nothing when a message omits them, so after deserialization a received 0
        ''' cannot be told apart from an absent value.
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
        ''' Stored exactly as received or assigned; this class derives nothing from its other
        ''' fields, so a value here is not recomputed when goalsAgainst or playingTime change.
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
        ''' A String rather than an Integer, so its setter compares by reference and an absent value
        ''' reads as Nothing, not 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private jerseynrField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lastNameField As String
        
        ''' <summary>
        ''' Kept as plain text; no parsing or date conversion happens in this class, so any format
        ''' checks fall to the code that reads it.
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
        ''' A Double with no range check; any value the sender supplies, including negative numbers
        ''' or NaN, is stored and sent on unchanged.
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
        
        ''' <summary>
        ''' Since names are ordered ordinally and uppercase letters sort before lowercase, lastName
        ''' (N) is written before lastchange (c); the declarations already follow that order, which
        ''' makes it easy to compare with the wire format.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property assists() As Integer
            Get
                Return Me.assistsField
            End Get
            Set
                ' Integers compare by value through Equals: setting assists to 5 while it holds 5
                ' raises nothing, and moving from 5 to 6 stores 6 and raises one event named
                ' assists.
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
                ' Reference comparison again, as for every String property here, so identical text
                ' in a new instance still counts as a change.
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
                ' No consistency with gamesWon, gamesLost and gamesTied is enforced; for example,
                ' gamesPlayed = 10 with 4 won, 3 lost and 2 tied is stored without complaint.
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
                ' Double.Equals treats NaN as equal to NaN, so assigning NaN to a field already
                ' holding NaN raises nothing, whereas the = operator would call NaN unequal to
                ' itself. 0.0 and -0.0 also count as equal, so switching between them stores
                ' nothing.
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
                ' No unit or range is applied; zero or negative values are accepted and stored
                ' like any other.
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
                ' Each penalty count is independent: changing one neither updates penaltyMinutes
                ' nor raises any event other than its own name.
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
                ' Not derived from the penalty counts; it holds whatever was last set or received,
                ' so it can disagree with them.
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
                ' Can be changed like any other member, raising the usual event; nothing here
                ' prevents an object's identifier from being replaced after it has been received.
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
                ' An Integer that may be negative; for example, setting -3 stores -3 and raises
                ' plusMinus, with no clamping at zero.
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
                ' Not computed from goalsScored and assists; setting either of those leaves points
                ' unchanged, so the three may disagree if set separately.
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
                ' Shares the Double comparison rules of goalAgainstAverage; no scale is enforced,
                ' so 0.915 and 91.5 are both stored as given.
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
                ' Reference comparison; assigning an empty string to a field holding Nothing
                ' counts as a change and raises teamShortname.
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
                ' The three voting counts are separate fields with no shared total; raising one
                ' does not touch the others, and each setter raises only its own property name.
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
                ' Last data member in ordinal name order, so it is the final element written for
                ' this class.
                If (Me.weightField.Equals(value) <> true) Then
                    Me.weightField = value
                    Me.RaisePropertyChanged("weight")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Separate from the other classes' events; a handler attached to one player record hears
        ''' only that record's changes.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' A new PropertyChangedEventArgs is built on every call, so handlers receive only the
            ' property name, never the old or new value; they must read the property to learn it.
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
        ''' Pairs a teamid with an Integer array. The array's length and meaning are not checked
        ''' here; whatever the service sends, including Nothing when the element is absent, is
        ''' stored as is.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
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
                Return Me.feverValuesField
            End Get
            Set
                ' Arrays compare by reference. Changing an element in place, such as
                ' feverValues(0) = 7, goes through the getter, not this setter, so nothing is
                ' stored anew and no event fires. Assigning a different array object, even one
                ' with identical contents, raises feverValues once. The getter hands out the
                ' stored array itself, so callers who change its elements alter this object's
                ' state silently.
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
                ' Value comparison; setting teamid to the value it already holds raises nothing,
                ' and any other value, including 0 or a negative number, is stored and announced.
                If (Me.teamidField.Equals(value) <> true) Then
                    Me.teamidField = value
                    Me.RaisePropertyChanged("teamid")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Raised after the field is already updated, matching the other two classes, so
            ' subscribers can safely read feverValues or teamid inside their handlers.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
