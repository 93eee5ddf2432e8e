' Defines four data-contract classes (clsThreeStars, clsAction, clsGameOfficial and
' clsGameWinningShot) that the WCF client uses to carry values to and from the service. Each value
' lives in a private backing field and is exposed through a property marked as a data member, so
' the DataContractSerializer reads and writes the properties, not the fields. Every data-member
' setter compares the incoming value with the stored one, stores it only when it differs, and then
' raises PropertyChanged with the property's name. An ExtensionDataObject in each class keeps
' elements the contract does not know across a read-then-write round trip. The classes share no
' state and need no call order beyond setting values before they are sent.
Option Strict On
Option Explicit On


Namespace localWS
    
    ''' <summary>
    ''' Binds this class to the service's clsThreeStars contract in the namespace named on the
    ''' attribute, and incoming elements map only when both name and namespace match. The
    ''' Serializable attribute also lets the classic runtime formatters store it through its fields,
    ''' which is why those fields carry OptionalField and NonSerialized attributes.
    ''' DebuggerStepThrough makes the debugger step over these members.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsThreeStars", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice"),  _
     System.SerializableAttribute()>  _
    Public Class clsThreeStars
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Excluded from field-based formatter serialization. The data contract path reaches this
        ''' value through the ExtensionData property of IExtensibleDataObject instead.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets a field-serialized stream that lacks this field still deserialize,
        ''' leaving it at its default. Here that default is False, and for the jersey number fields
        ''' below it is 0.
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
        ''' The serializer fills this with elements it could not map when reading and writes them
        ''' back out when serializing. Unlike the data members, its setter stores without comparing
        ''' and raises no PropertyChanged. Browsable(false) hides it from property grids.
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
        ''' The three stars are held as three independent pairs of a Boolean and an Integer, and
        ''' nothing ties a pair together. A jersey number of 0 is both the Integer default and what
        ''' remains when the element is absent, so the two cases look the same.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property firstStarIsHomeTeam() As Boolean
            Get
                Return Me.firstStarIsHomeTeamField
            End Get
            Set
                ' Comparing before storing keeps the event from firing when the same value is set
                ' again. For example, if the field holds False, setting False does nothing, while
                ' setting True stores True and then raises the event. The assignment comes first
                ' so handlers that read the property see the new value.
                If (Me.firstStarIsHomeTeamField.Equals(value) <> true) Then
                    Me.firstStarIsHomeTeamField = value
                    ' The literal must match the property name exactly, because listeners match on
                    ' this text. If the property is renamed and this string is not, listeners stop
                    ' hearing about changes.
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
                ' Integer.Equals compares by value. If the field holds 7, setting 7 raises
                ' nothing, and setting 10 stores 10 and raises the event once.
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
        ''' A single event serves every property of the class, and listeners tell the properties
        ''' apart by the PropertyName in the event arguments.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Called only from the setters after a real change. VB's RaiseEvent does nothing when no
        ''' handler is attached, so values can be set before anyone subscribes. Handlers run
        ''' synchronously on the setter's thread before the setter returns.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Maps to the service's clsAction contract and is the widest of the four classes, mixing
    ''' Integer, Double, Boolean and String members. It follows the same field, property and event
    ''' pattern as the other classes.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsAction", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice"),  _
     System.SerializableAttribute()>  _
    Public Class clsAction
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' When no explicit Order is given, the DataContractSerializer orders members by ordinal
        ''' name. Uppercase-first names such as GoalNetAreaAsForward and the PLAYFIELD members
        ''' therefore come before the lowercase ones in the XML, and renaming a property changes
        ''' both its element name and its position.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GoalNetAreaAsForwardField As Integer
        
        ''' <summary>
        ''' The Double fields default to 0.0 when the element is absent from the message.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PLAYFIELD_LONGSIDE_METERSField As Double
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PLAYFIELD_SHORTSIDE_METERSField As Double
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private aPlayedLeftField As Boolean
        
        ''' <summary>
        ''' The String fields default to Nothing rather than an empty string when absent, unlike the
        ''' numeric fields, which default to 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private actiontypeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private displayedtypeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gametimeMSField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goaldistanceField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private hasVideoField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private idField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private playeridAwayField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private playeridHomeField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private scoringZoneSeenFromGKField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private shottypeField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private subtypeField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private teamField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private withErrorField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private xpField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ypField As Integer
        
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
        Public Property GoalNetAreaAsForward() As Integer
            Get
                Return Me.GoalNetAreaAsForwardField
            End Get
            Set
                If (Me.GoalNetAreaAsForwardField.Equals(value) <> true) Then
                    Me.GoalNetAreaAsForwardField = value
                    Me.RaisePropertyChanged("GoalNetAreaAsForward")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PLAYFIELD_LONGSIDE_METERS() As Double
            Get
                Return Me.PLAYFIELD_LONGSIDE_METERSField
            End Get
            Set
                ' Double.Equals treats NaN as equal to NaN and 0.0 as equal to -0.0, so neither
                ' repeat raises the event. For example, if the field holds 40.0, setting 40.0 does
                ' nothing, while setting 20.0 stores it and raises the event.
                If (Me.PLAYFIELD_LONGSIDE_METERSField.Equals(value) <> true) Then
                    Me.PLAYFIELD_LONGSIDE_METERSField = value
                    Me.RaisePropertyChanged("PLAYFIELD_LONGSIDE_METERS")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PLAYFIELD_SHORTSIDE_METERS() As Double
            Get
                Return Me.PLAYFIELD_SHORTSIDE_METERSField
            End Get
            Set
                If (Me.PLAYFIELD_SHORTSIDE_METERSField.Equals(value) <> true) Then
                    Me.PLAYFIELD_SHORTSIDE_METERSField = value
                    Me.RaisePropertyChanged("PLAYFIELD_SHORTSIDE_METERS")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property aPlayedLeft() As Boolean
            Get
                Return Me.aPlayedLeftField
            End Get
            Set
                If (Me.aPlayedLeftField.Equals(value) <> true) Then
                    Me.aPlayedLeftField = value
                    Me.RaisePropertyChanged("aPlayedLeft")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property actiontype() As String
            Get
                Return Me.actiontypeField
            End Get
            Set
                ' For strings the check is by identity, not by text. A different String instance
                ' with the same characters still counts as a change and raises the event, while
                ' setting Nothing over Nothing raises nothing. Going from Nothing to any string
                ' always raises.
                If (Object.ReferenceEquals(Me.actiontypeField, value) <> true) Then
                    Me.actiontypeField = value
                    Me.RaisePropertyChanged("actiontype")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property displayedtype() As String
            Get
                Return Me.displayedtypeField
            End Get
            Set
                If (Object.ReferenceEquals(Me.displayedtypeField, value) <> true) Then
                    Me.displayedtypeField = value
                    Me.RaisePropertyChanged("displayedtype")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' No range check is applied, so negative or very large values are stored and sent exactly
        ''' as given.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gametimeMS() As Integer
            Get
                Return Me.gametimeMSField
            End Get
            Set
                If (Me.gametimeMSField.Equals(value) <> true) Then
                    Me.gametimeMSField = value
                    Me.RaisePropertyChanged("gametimeMS")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goaldistance() As String
            Get
                Return Me.goaldistanceField
            End Get
            Set
                If (Object.ReferenceEquals(Me.goaldistanceField, value) <> true) Then
                    Me.goaldistanceField = value
                    Me.RaisePropertyChanged("goaldistance")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property hasVideo() As Boolean
            Get
                Return Me.hasVideoField
            End Get
            Set
                If (Me.hasVideoField.Equals(value) <> true) Then
                    Me.hasVideoField = value
                    Me.RaisePropertyChanged("hasVideo")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The setter only tracks changes on this instance. Nothing here keeps ids unique across
        ''' instances.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property id() As Integer
            Get
                Return Me.idField
            End Get
            Set
                If (Me.idField.Equals(value) <> true) Then
                    Me.idField = value
                    Me.RaisePropertyChanged("id")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property playeridAway() As Integer
            Get
                Return Me.playeridAwayField
            End Get
            Set
                ' The home and away player ids are independent members, and nothing prevents both
                ' from being set on the same instance.
                If (Me.playeridAwayField.Equals(value) <> true) Then
                    Me.playeridAwayField = value
                    Me.RaisePropertyChanged("playeridAway")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property playeridHome() As Integer
            Get
                Return Me.playeridHomeField
            End Get
            Set
                If (Me.playeridHomeField.Equals(value) <> true) Then
                    Me.playeridHomeField = value
                    Me.RaisePropertyChanged("playeridHome")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property scoringZoneSeenFromGK() As Integer
            Get
                Return Me.scoringZoneSeenFromGKField
            End Get
            Set
                If (Me.scoringZoneSeenFromGKField.Equals(value) <> true) Then
                    Me.scoringZoneSeenFromGKField = value
                    Me.RaisePropertyChanged("scoringZoneSeenFromGK")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property shottype() As Integer
            Get
                Return Me.shottypeField
            End Get
            Set
                If (Me.shottypeField.Equals(value) <> true) Then
                    Me.shottypeField = value
                    Me.RaisePropertyChanged("shottype")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property subtype() As Integer
            Get
                Return Me.subtypeField
            End Get
            Set
                If (Me.subtypeField.Equals(value) <> true) Then
                    Me.subtypeField = value
                    Me.RaisePropertyChanged("subtype")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property team() As Integer
            Get
                Return Me.teamField
            End Get
            Set
                If (Me.teamField.Equals(value) <> true) Then
                    Me.teamField = value
                    Me.RaisePropertyChanged("team")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property withError() As Boolean
            Get
                Return Me.withErrorField
            End Get
            Set
                If (Me.withErrorField.Equals(value) <> true) Then
                    Me.withErrorField = value
                    Me.RaisePropertyChanged("withError")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Same value check and event as the other Integer members. No bounds are enforced on what
        ''' is stored.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property xp() As Integer
            Get
                Return Me.xpField
            End Get
            Set
                If (Me.xpField.Equals(value) <> true) Then
                    Me.xpField = value
                    Me.RaisePropertyChanged("xp")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Like xp, this is stored as given and raises the event only when the new value differs.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property yp() As Integer
            Get
                Return Me.ypField
            End Get
            Set
                If (Me.ypField.Equals(value) <> true) Then
                    Me.ypField = value
                    Me.RaisePropertyChanged("yp")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Raised by every data-member setter in clsAction with that member's name. ExtensionData
        ''' never raises it.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Shares its behaviour with the identical helpers in the other classes: it does nothing
        ''' without subscribers and calls handlers synchronously.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Maps to the service's clsGameOfficial contract. Every data member is a String, so every
    ''' setter here uses the reference check, and each member defaults to Nothing when absent.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsGameOfficial", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice"),  _
     System.SerializableAttribute()>  _
    Public Class clsGameOfficial
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private functionNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goffNrField As String
        
        ''' <summary>
        ''' Held as a plain String and serialized like the other members, with no transformation in
        ''' this class. On change the event carries only the property name, not the value.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goffPwdField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private personFirstNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private personNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private personNationOlympicField As String
        
        ''' <summary>
        ''' Same round-trip holder as in the other classes. It keeps unknown elements from the
        ''' service's version of this contract.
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
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property functionName() As String
            Get
                Return Me.functionNameField
            End Get
            Set
                ' Reference check: the same text set as a new instance raises PropertyChanged
                ' again, while reassigning the same instance does not.
                If (Object.ReferenceEquals(Me.functionNameField, value) <> true) Then
                    Me.functionNameField = value
                    Me.RaisePropertyChanged("functionName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goffNr() As String
            Get
                Return Me.goffNrField
            End Get
            Set
                If (Object.ReferenceEquals(Me.goffNrField, value) <> true) Then
                    Me.goffNrField = value
                    Me.RaisePropertyChanged("goffNr")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goffPwd() As String
            Get
                Return Me.goffPwdField
            End Get
            Set
                If (Object.ReferenceEquals(Me.goffPwdField, value) <> true) Then
                    Me.goffPwdField = value
                    Me.RaisePropertyChanged("goffPwd")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property personFirstName() As String
            Get
                Return Me.personFirstNameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.personFirstNameField, value) <> true) Then
                    Me.personFirstNameField = value
                    Me.RaisePropertyChanged("personFirstName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property personName() As String
            Get
                Return Me.personNameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.personNameField, value) <> true) Then
                    Me.personNameField = value
                    Me.RaisePropertyChanged("personName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property personNationOlympic() As String
            Get
                Return Me.personNationOlympicField
            End Get
            Set
                If (Object.ReferenceEquals(Me.personNationOlympicField, value) <> true) Then
                    Me.personNationOlympicField = value
                    Me.RaisePropertyChanged("personNationOlympic")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Maps to the service's clsGameWinningShot contract and holds only Integer and Boolean
    ''' members. Absent elements therefore leave 0 or False.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsGameWinningShot", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice"),  _
     System.SerializableAttribute()>  _
    Public Class clsGameWinningShot
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Both goalie and player are plain Integers, and this class does not check them against
        ''' any other data.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalieField As Integer
        
        ''' <summary>
        ''' Each instance holds its own order value. Nothing here keeps these values ordered,
        ''' contiguous or unique across a set of instances.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gwsShotOrderField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private hasScoredField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private idField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private isHomeTeamField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private playerField As Integer
        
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
        Public Property goalie() As Integer
            Get
                Return Me.goalieField
            End Get
            Set
                ' For example, if the field holds 3, setting 3 raises nothing, while setting 5
                ' stores 5 and then raises the event with "goalie".
                If (Me.goalieField.Equals(value) <> true) Then
                    Me.goalieField = value
                    Me.RaisePropertyChanged("goalie")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gwsShotOrder() As Integer
            Get
                Return Me.gwsShotOrderField
            End Get
            Set
                If (Me.gwsShotOrderField.Equals(value) <> true) Then
                    Me.gwsShotOrderField = value
                    Me.RaisePropertyChanged("gwsShotOrder")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property hasScored() As Boolean
            Get
                Return Me.hasScoredField
            End Get
            Set
                ' A Boolean value check: the event fires only on a switch between False and True.
                If (Me.hasScoredField.Equals(value) <> true) Then
                    Me.hasScoredField = value
                    Me.RaisePropertyChanged("hasScored")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property id() As Integer
            Get
                Return Me.idField
            End Get
            Set
                If (Me.idField.Equals(value) <> true) Then
                    Me.idField = value
                    Me.RaisePropertyChanged("id")
                End If
            End Set
        End Property
        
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
        Public Property player() As Integer
            Get
                Return Me.playerField
            End Get
            Set
                If (Me.playerField.Equals(value) <> true) Then
                    Me.playerField = value
                    Me.RaisePropertyChanged("player")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Raised by each data-member setter of clsGameWinningShot after the new value has been
        ''' stored.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' The string passed in comes from the setters' literals, so it must keep matching the
        ''' property names for listeners to react.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
