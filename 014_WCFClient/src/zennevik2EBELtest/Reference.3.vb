' Four data-contract classes carry values between this client and a web service. Each class keeps
' private backing fields, exposes them as serializable properties, and raises PropertyChanged only
' when a setter actually changes a value. The DataContractSerializer reads and writes the public
' properties under the contract name and XML namespace set on each class. The Serializable and
' OptionalField attributes also let the same objects pass through the runtime's field-based
' formatters. Elements an incoming message carries that no property maps to are kept in
' ExtensionData, so sending the object back preserves them, and no class shares state or code with
' another.
Namespace zennevik2EBELtest
    
    ''' <summary>
    ''' The Name and Namespace strings in DataContractAttribute, not the VB class name, decide which
    ''' XML type the serializer matches. Renaming the class is harmless on the wire, but editing
    ''' either string stops this type from matching the service's messages. DebuggerStepThrough
    ''' makes the debugger step over these members rather than into them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsThreeStars", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice"),  _
     System.SerializableAttribute()>  _
    Public Class clsThreeStars
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' NonSerialized keeps this field out of the field-based formatters enabled by
        ''' SerializableAttribute. Only the data-contract path fills and writes it, so extra
        ''' elements survive a round trip through that serializer but are not kept by the
        ''' field-based one.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets a field-based formatter read a stream that lacks this field without
        ''' throwing, and the field keeps its default of False. A data-contract message that omits
        ''' the member also leaves False, so a missing element cannot be told apart from an explicit
        ''' False.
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
        ''' While reading, the data-contract serializer stores here every element it cannot map to a
        ''' DataMember, and it writes them back out when serializing. A message with more members
        ''' than this class knows can therefore be read, edited and returned without losing them.
        ''' Browsable(False) hides the property from property grids, and assigning it raises no
        ''' change event.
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
        ''' A DataMember with no Name uses the property name, with its exact casing, as the element
        ''' name, so renaming this property changes the wire contract. With no Order set, the
        ''' serializer writes members in ordinal name order, so the first, second and third star
        ''' pairs go out in that order whatever their position in the class.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property firstStarIsHomeTeam() As Boolean
            Get
                Return Me.firstStarIsHomeTeamField
            End Get
            Set
                ' Boolean.Equals compares by value, so assigning the value already held does
                ' nothing; setting True twice in a row raises PropertyChanged once. The field is
                ' written before the event fires, so a handler that reads the property sees the
                ' new value.
                If (Me.firstStarIsHomeTeamField.Equals(value) <> true) Then
                    Me.firstStarIsHomeTeamField = value
                    Me.RaisePropertyChanged("firstStarIsHomeTeam")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Any Integer is accepted, negative or zero included, because the setter does no range
        ''' check; an omitted element leaves 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property firstStarJerseyNr() As Integer
            Get
                Return Me.firstStarJerseyNrField
            End Get
            Set
                If (Me.firstStarJerseyNrField.Equals(value) <> true) Then
                    Me.firstStarJerseyNrField = value
                    ' This literal must match the property name exactly, because listeners look up
                    ' the changed property by this string. A typo here, or a rename that misses
                    ' it, silently stops updates for the property with no compile error.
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
        ''' Each star gets its own fixed pair of members rather than an entry in a list, so the
        ''' class always carries exactly three slots. An unfilled slot reads as jersey 0 and False.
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
        ''' The data-contract serializer ignores this event because it is not a DataMember. VB backs
        ''' it with the hidden PropertyChangedEvent field that RaisePropertyChanged reads.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' The method is Protected so a derived class can raise notifications for its own
        ''' properties through the same null-checked call.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copying the delegate to a local makes the null check and the invocation use the same
            ' delegate. A handler list emptied on another thread between the two steps therefore
            ' cannot lead to a call on Nothing.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers, as on a freshly deserialized instance, the setter only stores
            ' the value. Otherwise handlers run synchronously on the setter's thread before the
            ' assignment returns to its caller.
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Nineteen data members describe one entry under the contract name clsAction. The class
    ''' applies the same change-notification and extension-data pattern as clsThreeStars, but with
    ''' its own copy of the event and raiser.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsAction", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice"),  _
     System.SerializableAttribute()>  _
    Public Class clsAction
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GoalNetAreaAsForwardField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PLAYFIELD_LONGSIDE_METERSField As Double
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PLAYFIELD_SHORTSIDE_METERSField As Double
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private aPlayedLeftField As Boolean
        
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
        
        ''' <summary>
        ''' As in the other classes, this property holds unmapped incoming elements so they
        ''' round-trip. It is the only property here whose setter raises no notification.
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
        ''' Ordinal ordering places capital letters before lowercase ones. GoalNetAreaAsForward and
        ''' the two PLAYFIELD_ members are therefore written before aPlayedLeft, even though a
        ''' case-insensitive sort would put aPlayedLeft first.
        ''' </summary>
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
                ' Double.Equals treats NaN as equal to NaN, so storing NaN a second time raises
                ' nothing. It also treats 0.0 and -0.0 as equal, so switching between them neither
                ' updates the field nor notifies.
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
                ' Strings are compared by reference, not by text. A separately built string with
                ' the same characters, such as one read from a later message, counts as a change
                ' and raises PropertyChanged again. Assigning Nothing over Nothing raises nothing,
                ' and neither does assigning the very same string instance.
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
        ''' The value is a plain Integer, so it tops out at 2,147,483,647. The setter neither
        ''' converts nor bounds it.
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
        
        ''' <summary>
        ''' goaldistance travels as a String rather than a number, so any parsing happens outside
        ''' this class. An omitted element leaves Nothing.
        ''' </summary>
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
        ''' The class enforces no uniqueness on id and defines no Equals override. Two instances
        ''' with the same id stay distinct objects, and collection lookups compare them by
        ''' reference.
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
        
        ''' <summary>
        ''' Home and away player ids are separate members. Whichever one a message omits reads 0
        ''' after deserialization.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property playeridAway() As Integer
            Get
                Return Me.playeridAwayField
            End Get
            Set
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
        
        ''' <summary>
        ''' Like every Boolean member here, withError cannot show whether the service sent False or
        ''' left the element out.
        ''' </summary>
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
        ''' xp and yp are unbounded Integers; nothing ties them to the PLAYFIELD_ Double values. Any
        ''' relation between these members is up to the code that fills them.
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
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' This raiser and its event are repeated in each of the four classes rather than
        ''' inherited. A change to notification behavior has to be made in all four copies.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Six String members make up the clsGameOfficial contract, and every one defaults to Nothing
    ''' when absent. Callers reading these properties must handle Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsGameOfficial", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice"),  _
     System.SerializableAttribute()>  _
    Public Class clsGameOfficial
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The field is excluded from field-based serialization for the same reason as in the other
        ''' classes.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private functionNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goffNrField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goffPwdField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private personFirstNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private personNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private personNationOlympicField As String
        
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
                ' goffPwd is an ordinary String data member, written into every serialized message
                ' of this type like the others. The setter stores the value as given.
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
                ' Because of the reference comparison, re-assigning a name that was rebuilt from
                ' the same characters still raises PropertyChanged.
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
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Six members describe a single shot under the clsGameWinningShot contract, in the same XML
    ''' namespace as the other three classes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsGameWinningShot", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice"),  _
     System.SerializableAttribute()>  _
    Public Class clsGameWinningShot
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalieField As Integer
        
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
                ' Integer.Equals compares by value; setting goalie from 0 to 12 raises "goalie"
                ' once, and setting 12 again raises nothing.
                If (Me.goalieField.Equals(value) <> true) Then
                    Me.goalieField = value
                    Me.RaisePropertyChanged("goalie")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Shot order is carried as a number on each object, not by position in any list. A
        ''' collection of these can be sorted on this value, and this class does not check for
        ''' duplicates or gaps in it.
        ''' </summary>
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
        
        ''' <summary>
        ''' An omitted element leaves False, the same value a missed shot would carry.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property hasScored() As Boolean
            Get
                Return Me.hasScoredField
            End Get
            Set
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
        
        ''' <summary>
        ''' With no DataMember Name, the element name is the property name isHomeTeam, and renaming
        ''' the property breaks the match.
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
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same null-checked, synchronous raise as the other classes.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
