' Defines four data contract types (clsThreeStars, clsAction, clsGameOfficial, clsGameWinningShot)
' that DataContractSerializer maps to and from XML in the contract namespace set on each class.
' Each class pairs private backing fields with public properties marked DataMember, so the
' serializer reads and writes values through those properties by name. Every setter compares the
' incoming value with the stored one and, only when they differ, stores it and calls the class's
' own RaisePropertyChanged, which raises INotifyPropertyChanged.PropertyChanged for listeners such
' as data bindings. Members present in a message but not declared here are held in ExtensionData
' and written out again when the same instance is serialized.
Option Strict On
Option Explicit On


Namespace talveno3
    
    ''' <summary>
    ''' Holds three slots, first to third, each a Boolean and an Integer sharing a prefix. The wire
    ''' name clsThreeStars and the contract namespace are what the XML must carry for it to map onto
    ''' this type. DebuggerStepThrough makes the debugger step over these members rather than into
    ''' them.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsThreeStars", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice"),  _
     System.SerializableAttribute()>  _
    Public Class clsThreeStars
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' DataContractSerializer fills this through the ExtensionData property below, and
        ''' NonSerialized keeps it out of the [Serializable] path, so a copy made that way carries
        ''' none of the unknown members.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets formatters on the [Serializable] path read older streams that lack
        ''' this field, leaving it at its default of False. The data contract side ignores this
        ''' attribute and relies on DataMember on the property.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private firstStarIsHomeTeamField As Boolean
        
        ''' <summary>
        ''' DataMember here is not marked IsRequired, so when the element is absent this stays 0. A
        ''' 0 can therefore mean either an explicit zero or a missing value, and callers cannot tell
        ''' the two apart from this field alone.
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
        ''' On read, DataContractSerializer stores members it does not recognise here; on write, it
        ''' emits them again, so data from a newer contract survives a round trip through this
        ''' object. Unlike the data member setters, this setter raises no change notification.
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
        ''' With no explicit Name, the property name itself is the XML element name. Renaming this
        ''' property changes the wire contract, and the incoming value would then go unmatched and
        ''' the field would stay at its default.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property firstStarIsHomeTeam() As Boolean
            Get
                Return Me.firstStarIsHomeTeamField
            End Get
            Set
                ' The guard skips both the assignment and the event when nothing changes: setting
                ' True twice in a row raises PropertyChanged only on the first call. The
                ' serializer also writes through this setter, but a freshly created instance has
                ' no subscribers yet, so reading a message notifies nobody.
                If (Me.firstStarIsHomeTeamField.Equals(value) <> true) Then
                    Me.firstStarIsHomeTeamField = value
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
                ' Integer.Equals compares values. Going from 0 to 7 stores 7 and raises one
                ' PropertyChanged named firstStarJerseyNr; assigning 7 again changes nothing and
                ' raises nothing.
                If (Me.firstStarJerseyNrField.Equals(value) <> true) Then
                    Me.firstStarJerseyNrField = value
                    ' Listeners identify the changed property by this text, so it must match the
                    ' property name exactly; renaming the property without changing the literal
                    ' leaves listeners watching a name that never fires.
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
        ''' The three slots are independent. Nothing in this class keeps the jersey numbers distinct
        ''' or the three flags consistent with each other, so any such rule has to be enforced by
        ''' whoever sets them.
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
        ''' VB creates a hidden backing field named PropertyChangedEvent for this event, and
        ''' RaisePropertyChanged reads that field directly.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Copies the delegate into a local before the null test. A handler removed on another
        ''' thread between the test and the call then cannot cause a NullReferenceException. With no
        ''' subscribers it does nothing. Being Protected, it can also be called by a subclass for
        ''' properties of its own.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' The sender is this instance, and the args carry only the property name, not the
                ' old or new value. A listener has to read the current value back from the
                ' property.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Describes one recorded action through a mix of Integer codes, Double sizes, Boolean flags
    ''' and three String values. It carries its own copy of the notification members rather than
    ''' sharing a base with the other classes here, so a change to that pattern has to be repeated
    ''' in every class.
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
        ''' Data members without an Order value are written in ordinal alphabetical order of their
        ''' names. That is why GoalNetAreaAsForward and the two PLAYFIELD members, whose names begin
        ''' with capitals, come before aPlayedLeft in the XML.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GoalNetAreaAsForwardField As Integer
        
        ''' <summary>
        ''' A Double left absent from the message stays 0.0. OptionalField affects only the
        ''' [Serializable] path, as with the other fields.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PLAYFIELD_LONGSIDE_METERSField As Double
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PLAYFIELD_SHORTSIDE_METERSField As Double
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private aPlayedLeftField As Boolean
        
        ''' <summary>
        ''' Reference fields start as Nothing, and an absent element leaves them there. Code that
        ''' reads actiontype, displayedtype or goaldistance has to allow for Nothing as well as any
        ''' text the service sends.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private actiontypeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private displayedtypeField As String
        
        ''' <summary>
        ''' As an Integer, this holds at most 2,147,483,647 in whatever unit the service uses; a
        ''' larger value in the message would fail to deserialize rather than wrap.
        ''' </summary>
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
        
        ''' <summary>
        ''' xp and yp are Integers while the two PLAYFIELD sizes are Doubles. This class does no
        ''' conversion or scaling between them and no range check against those sizes.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private xpField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ypField As Integer
        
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
                ' Double.Equals treats NaN as equal to NaN, so assigning NaN twice raises a single
                ' notification. It also treats 0.0 and -0.0 as equal, so switching between them
                ' raises nothing and keeps the sign already stored.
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
                ' Strings are compared by reference, not by content. Assigning a different String
                ' instance with the same text still stores it and raises PropertyChanged.
                ' Assigning the very same instance, or Nothing over Nothing, does neither.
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
        ''' goaldistance is carried as a String, not a number, so any arithmetic on it needs parsing
        ''' by the caller. Equal text in a new instance still raises a notification, as the
        ''' reference comparison above describes.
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
        ''' The setter enforces no range and no uniqueness, so 0, negatives and duplicate ids across
        ''' instances pass straight through. Any identity rule belongs to the service or the
        ''' collecting code.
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
        ''' playeridAway and playeridHome are separate Integers that both default to 0. The class
        ''' does not require exactly one of them to be set, nor tie either to the team value.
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
        
        ''' <summary>
        ''' team is a plain Integer code. Nothing here limits its values or relates it to
        ''' aPlayedLeft, so both are taken as the service sends them.
        ''' </summary>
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
        ''' Each instance owns its own PropertyChanged event, so a subscriber attached to one action
        ''' hears only changes made to that action.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Carries six String members and nothing else, so every setter here uses the reference
    ''' comparison, and every element missing from a message leaves its field at Nothing.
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
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goffPwdField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private personFirstNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private personNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private personNationOlympicField As String
        
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Unlike the value-type members in the other classes, a change here from Nothing to any
        ''' String, even an empty one, counts as a change and raises a notification.
        ''' </summary>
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
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Records one shot with four Integer members (goalie, gwsShotOrder, id, player) and two
    ''' Boolean flags. Nothing in the class relates gwsShotOrder values across instances, so putting
    ''' several shots in order is left to the code that collects them.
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
                ' Setting 2, then 3, then 3 again stores each new value and raises two
                ' notifications named gwsShotOrder, one per actual change.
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
                ' A missing hasScored element leaves False, which reads exactly like an explicit
                ' False from the service.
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
        
        ''' <summary>
        ''' player and goalie are plain Integers with no cross-check. The same number in both, or 0
        ''' in either, is accepted unchanged.
        ''' </summary>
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
        ''' Same null-safe raise as in the other three classes. Changing how notifications are
        ''' raised means editing all four copies so that the types keep behaving alike.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
