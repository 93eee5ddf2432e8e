' Defines four data-contract classes that carry match data for the LOSwebservice contract
' namespace: three stars, a single action with position and timing, a game official and a
' game-winning shot. Each class stores one private field per member and exposes it through a
' DataMember property, which DataContractSerializer reads and writes. An ExtensionData slot keeps
' any elements the client does not recognise. Each setter compares the incoming value with the
' stored one, and only when they differ does it store the value and call its own class's
' RaisePropertyChanged, which fires PropertyChanged for bound listeners. The classes share no
' state, and nothing requires a particular call order.
Option Strict On
Option Explicit On


Namespace zennevik2WS
    
    ''' <summary>
    ''' DataContractSerializer matches incoming XML by this Name plus Namespace pair. If either
    ''' string is changed, the service's elements no longer map onto this class and arrive as
    ''' default values. SerializableAttribute also lets field-based formatters handle the type, and
    ''' those formatters work on the private fields rather than the properties.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsThreeStars", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice"),  _
     System.SerializableAttribute()>  _
    Public Class clsThreeStars
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' NonSerialized keeps this field out of field-based serialization. Only the data-contract
        ''' path fills and writes it, through the ExtensionData property.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets a field-based stream that lacks this member still deserialize,
        ''' leaving the default False. The same attribute on every member field below does the same
        ''' for its own default.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private firstStarIsHomeTeamField As Boolean
        
        ''' <summary>
        ''' An Integer that is 0 when the service omits the element, so a genuine 0 cannot be told
        ''' apart from a missing value.
        ''' </summary>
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
        ''' Holds any XML elements that match no DataMember of this class. DataContractSerializer
        ''' writes them back when the same instance is serialized again, so replacing or clearing
        ''' this value loses that data on the next send. Browsable(False) hides it from property
        ''' grids, and unlike the members below its setter raises no change notification.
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
        ''' DataMember without IsRequired means a missing element is not an error: the property
        ''' simply keeps its default. The serializer goes through this property, so the setter and
        ''' its notification also run during deserialization.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property firstStarIsHomeTeam() As Boolean
            Get
                Return Me.firstStarIsHomeTeamField
            End Get
            Set
                ' This guard suppresses notifications for no-op assignments. Assigning True over
                ' True stores nothing and raises nothing, while assigning True over False stores
                ' the value and raises exactly one PropertyChanged.
                If (Me.firstStarIsHomeTeamField.Equals(value)=false) Then
                    Me.firstStarIsHomeTeamField = value
                    ' The string must spell the property name exactly, because listeners match on
                    ' it. Renaming the property without updating this literal silently stops
                    ' updates for that property.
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
                ' Integer.Equals compares by value. Setting 10 when 10 is stored does nothing, and
                ' setting 7 over 10 stores 7 and notifies once.
                If (Me.firstStarJerseyNrField.Equals(value)=false) Then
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
                If (Me.secondStarIsHomeTeamField.Equals(value)=false) Then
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
                If (Me.secondStarJerseyNrField.Equals(value)=false) Then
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
                ' Same pattern as the first and second star. The three stars are independent
                ' fields, so nothing here keeps them distinct or ordered.
                If (Me.thirdStarIsHomeTeamField.Equals(value)=false) Then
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
                ' Like the other jersey numbers, this accepts any Integer, including 0 and
                ' negative values. No range check is made.
                If (Me.thirdStarJerseyNrField.Equals(value)=false) Then
                    Me.thirdStarJerseyNrField = value
                    Me.RaisePropertyChanged("thirdStarJerseyNr")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The event belongs to this class alone; each class in this namespace declares its own.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' RaiseEvent does nothing when no handler is attached, so setters work with or without
        ''' listeners. The method is Protected so a derived class can notify about its own members.
        ''' It does not check that propertyName names a real property.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' A new PropertyChangedEventArgs is built on every call, with this instance as the
            ' sender.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' No DataMember here sets Order, so DataContractSerializer writes members in ordinal name
    ''' order. Uppercase names therefore come first: PLAYFIELD_SHORTSIDE_METERS precedes
    ''' aPlayedLeft, and GoalNetAreaAsForward precedes both.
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
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GoalNetAreaAsForwardField As Integer
        
        ''' <summary>
        ''' A Double that defaults to 0.0 when absent. Its setter below compares with Double.Equals
        ''' rather than the = operator.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PLAYFIELD_LONGSIDE_METERSField As Double
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PLAYFIELD_SHORTSIDE_METERSField As Double
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private aPlayedLeftField As Boolean
        
        ''' <summary>
        ''' A String that stays Nothing when the element is missing. Its setter compares references,
        ''' not text.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private actiontypeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private displayedtypeField As String
        
        ''' <summary>
        ''' An Integer, so it holds at most 2,147,483,647. A larger number in the incoming XML makes
        ''' deserialization fail rather than wrap around.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gametimeMSField As Integer
        
        ''' <summary>
        ''' Kept as text rather than a number. Any arithmetic on it needs parsing first, and its
        ''' setter compares references like the other Strings.
        ''' </summary>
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
                If (Me.GoalNetAreaAsForwardField.Equals(value)=false) Then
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
                ' Double.Equals treats NaN as equal to NaN and -0.0 as equal to 0.0. So replacing
                ' 0.0 with -0.0, or NaN with NaN, raises no event and keeps the old bit pattern in
                ' the field.
                If (Me.PLAYFIELD_LONGSIDE_METERSField.Equals(value)=false) Then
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
                ' Follows the same Double.Equals rule as the long side. The class does not relate
                ' the two side lengths to xp or yp.
                If (Me.PLAYFIELD_SHORTSIDE_METERSField.Equals(value)=false) Then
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
                If (Me.aPlayedLeftField.Equals(value)=false) Then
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
                ' ReferenceEquals compares identity, not content. A string built at runtime with
                ' the same text as the stored one is a different object, so it is stored and
                ' raises an event. Assigning Nothing over Nothing raises nothing, and Nothing over
                ' any string raises once.
                If (Object.ReferenceEquals(Me.actiontypeField, value)=false) Then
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
                ' Same identity comparison as actiontype, so equal text from a different instance
                ' still counts as a change.
                If (Object.ReferenceEquals(Me.displayedtypeField, value)=false) Then
                    Me.displayedtypeField = value
                    Me.RaisePropertyChanged("displayedtype")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gametimeMS() As Integer
            Get
                Return Me.gametimeMSField
            End Get
            Set
                If (Me.gametimeMSField.Equals(value)=false) Then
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
                ' Same identity comparison. Repeatedly assigning freshly formatted text for an
                ' unchanged distance therefore notifies each time.
                If (Object.ReferenceEquals(Me.goaldistanceField, value)=false) Then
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
                If (Me.hasVideoField.Equals(value)=false) Then
                    Me.hasVideoField = value
                    Me.RaisePropertyChanged("hasVideo")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property id() As Integer
            Get
                Return Me.idField
            End Get
            Set
                ' An id that defaults to 0 when omitted. Nothing in this class checks that it is
                ' unique or non-zero.
                If (Me.idField.Equals(value)=false) Then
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
                ' Both playeridAway and playeridHome are separate members. A missing one reads as
                ' 0, and nothing here requires that exactly one of them is set.
                If (Me.playeridAwayField.Equals(value)=false) Then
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
                ' An Integer compared by value, following the same guard as playeridAway.
                If (Me.playeridHomeField.Equals(value)=false) Then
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
                ' An Integer whose allowed values are not constrained here. Any Integer the
                ' service sends is stored as is.
                If (Me.scoringZoneSeenFromGKField.Equals(value)=false) Then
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
                If (Me.shottypeField.Equals(value)=false) Then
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
                If (Me.subtypeField.Equals(value)=false) Then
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
                ' The team value is an Integer, not a Boolean flag like the star and shot classes
                ' use. Any value, not just two, can be stored.
                If (Me.teamField.Equals(value)=false) Then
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
                ' A Boolean that defaults to False when absent, so an omitted element and an
                ' explicit False look the same.
                If (Me.withErrorField.Equals(value)=false) Then
                    Me.withErrorField = value
                    Me.RaisePropertyChanged("withError")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property xp() As Integer
            Get
                Return Me.xpField
            End Get
            Set
                ' xp and yp are stored as Integers without bounds. This class does not relate them
                ' to the playfield sizes.
                If (Me.xpField.Equals(value)=false) Then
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
                ' Same value-compare guard as xp. Each coordinate notifies on its own.
                If (Me.ypField.Equals(value)=false) Then
                    Me.ypField = value
                    Me.RaisePropertyChanged("yp")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Every member here is a String, so every setter uses the reference comparison. Absent
    ''' elements leave a member as Nothing, not an empty string.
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
        ''' Serialized and notified like every other member of this contract. The class gives it no
        ''' separate handling.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goffPwdField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private personFirstNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private personNameField As String
        
        ''' <summary>
        ''' Stored as received, with no length or format check.
        ''' </summary>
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
                ' Identity comparison as in clsAction: the same text from a new instance raises
                ' PropertyChanged.
                If (Object.ReferenceEquals(Me.functionNameField, value)=false) Then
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
                If (Object.ReferenceEquals(Me.goffNrField, value)=false) Then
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
                If (Object.ReferenceEquals(Me.goffPwdField, value)=false) Then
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
                If (Object.ReferenceEquals(Me.personFirstNameField, value)=false) Then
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
                If (Object.ReferenceEquals(Me.personNameField, value)=false) Then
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
                If (Object.ReferenceEquals(Me.personNationOlympicField, value)=false) Then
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
    ''' Holds one shot: who shot, which goalie faced it, its position in the sequence and whether it
    ''' scored. Listeners are notified per member through this class's own event.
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
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalieField As Integer
        
        ''' <summary>
        ''' An Integer defaulting to 0. Nothing here enforces that shot orders are unique or
        ''' consecutive across instances.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gwsShotOrderField As Integer
        
        ''' <summary>
        ''' A Boolean defaulting to False, so a missing element reads as a miss.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private hasScoredField As Boolean
        
        ''' <summary>
        ''' This id is independent of clsAction's id. Each class keeps its own field with no link
        ''' between them.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private idField As Integer
        
        ''' <summary>
        ''' Only this flag tells the sides apart. False covers both an explicit away value and a
        ''' missing element.
        ''' </summary>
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
                ' Value compare as elsewhere: assigning the same goalie number again does nothing.
                If (Me.goalieField.Equals(value)=false) Then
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
                If (Me.gwsShotOrderField.Equals(value)=false) Then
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
                If (Me.hasScoredField.Equals(value)=false) Then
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
                If (Me.idField.Equals(value)=false) Then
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
                If (Me.isHomeTeamField.Equals(value)=false) Then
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
                ' Same pattern: the change is stored first and then announced, so handlers read
                ' the new value.
                If (Me.playerField.Equals(value)=false) Then
                    Me.playerField = value
                    Me.RaisePropertyChanged("player")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Declared separately from the other classes' events. Subscribing here covers only
        ''' clsGameWinningShot instances.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same body as in the other three classes. A change to notification behaviour has to be
        ''' made in each class separately.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
