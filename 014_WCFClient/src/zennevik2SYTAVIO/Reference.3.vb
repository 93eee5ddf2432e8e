Option Strict On
Option Explicit On


Namespace zennevik2SYTAVIO
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsThreeStars", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice"),  _
     System.SerializableAttribute()>  _
    Partial Public Class clsThreeStars
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' ExtensionData holds contract members this class does not declare, so they are sent back
        ''' when the record is resent. NonSerialized keeps it out of the formatters that follow
        ''' SerializableAttribute; only the data contract serializer fills it.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets a formatter read a stream without this field and leave the default.
        ''' An absent jersey number therefore reads as 0 and an absent flag as False, the same as
        ''' values actually sent.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private firstStarIsHomeTeamField As Boolean
        
        ''' <summary>
        ''' Each star is stored as a pair: a home-team flag and a jersey number. All three pairs
        ''' share one layout. Under ordinal name order each pair stays together on the wire.
        ''' "firstStarIsHomeTeam" sorts before "firstStarJerseyNr" because 'I' comes before 'J', and
        ''' "first" sorts before "second" and "third".
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private firstStarJerseyNrField As Integer
        
        ''' <summary>
        ''' The home flag has no third state. An away star and a missing flag both read as False, so
        ''' this field alone cannot show whether the second star's side was sent.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private secondStarIsHomeTeamField As Boolean
        
        ''' <summary>
        ''' Like the first star's number, this holds any Integer, including 0 and negatives. Nothing
        ''' in the class checks a range before storing or sending it.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private secondStarJerseyNrField As Integer
        
        ''' <summary>
        ''' The third pair mirrors the first two. A further star slot would need its own field, its
        ''' own property and its own name literal, all written in the same pattern.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private thirdStarIsHomeTeamField As Boolean
        
        ''' <summary>
        ''' The wire name comes from the property, so renaming this field leaves the data contract
        ''' message unchanged. Formatters that follow SerializableAttribute store fields by name,
        ''' though, so for them the field name is part of the format.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private thirdStarJerseyNrField As Integer
        
        ''' <summary>
        ''' Browsable(false) hides this from property grids. The setter raises no PropertyChanged,
        ''' unlike the data members.
        ''' </summary>
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                ' The getter hands back the stored object itself, not a copy. A caller sees
                ' whatever was last placed here, or Nothing if nothing has set it yet.
                Return Me.extensionDataField
            End Get
            Set
                ' Assigning Nothing discards every unknown member kept from the last read. The
                ' next send then carries only the six declared members.
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' With no Name on DataMember, the property name is the case-sensitive wire element name.
        ''' With no Order, elements go in ordinal name order. Renaming a property changes both its
        ''' name and its position, and the receiver no longer maps the value.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property firstStarIsHomeTeam() As Boolean
            Get
                ' Getters only read the backing field. Reading a property therefore never raises
                ' PropertyChanged and does no work beyond the field access.
                Return Me.firstStarIsHomeTeamField
            End Get
            Set
                ' Boolean and Integer Equals compare by value, so assigning the current value
                ' again raises nothing. A two-way binding that writes the same value back causes
                ' no further event.
                If (Me.firstStarIsHomeTeamField.Equals(value) <> true) Then
                    Me.firstStarIsHomeTeamField = value
                    ' The field is assigned before the event is raised, so handlers read the new
                    ' value.
                    Me.RaisePropertyChanged("firstStarIsHomeTeam")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The setter accepts any Integer. A jersey number of 0 set on purpose looks the same as
        ''' one that was never sent.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property firstStarJerseyNr() As Integer
            Get
                Return Me.firstStarJerseyNrField
            End Get
            Set
                ' Worked case: with the field at 7, assigning 7 makes Equals true, so both the
                ' write and the event are skipped. Assigning 12 stores 12 and raises
                ' PropertyChanged once with "firstStarJerseyNr".
                If (Me.firstStarJerseyNrField.Equals(value) <> true) Then
                    Me.firstStarJerseyNrField = value
                    Me.RaisePropertyChanged("firstStarJerseyNr")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Same pattern as the first star; only the field and the name literal differ. A setter
        ''' copied from another one must have both changed together, or it updates one member and
        ''' announces another.
        ''' </summary>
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
        
        ''' <summary>
        ''' Assigning the second star's number and its home flag raises two separate events. A
        ''' listener that reads both sees a moment where only the first assignment has landed.
        ''' </summary>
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
        
        ''' <summary>
        ''' "thirdStarJerseyNr" sorts last of the six names, so it is the final element written for
        ''' a clsThreeStars record.
        ''' </summary>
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
        ''' The event's hidden delegate field is PropertyChangedEvent, which RaisePropertyChanged
        ''' reads. Handlers join through AddHandler or a WithEvents variable. Because the delegate
        ''' references each handler's target, a handler that is never removed stays reachable for as
        ''' long as this object does.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Every data member setter funnels its change notice through here with its own property
        ''' name as a literal. A renamed property needs this string changed with it, or listeners
        ''' watch a name that never fires.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' PropertyChangedEvent is the hidden delegate field behind the event. Copying it first
            ' means a handler removed on another thread between the test and the call cannot leave
            ' Nothing to invoke.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no handlers attached the delegate is Nothing. Setters then still store values
            ' and simply skip the notice. The name passed in is never checked against the real
            ' property names.
            If (Not (propertyChanged) Is Nothing) Then
                ' Handlers run on the setter's thread before the setter returns. An exception from
                ' one leaves the setter with the field already changed.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsAction", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice"),  _
     System.SerializableAttribute()>  _
    Partial Public Class clsAction
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' clsAction keeps the same rules: each member is optional, and an absent one reads as 0,
        ''' False or Nothing. A record with no xp and yp therefore holds 0 for both, which cannot be
        ''' told apart from sent zeros.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' The names here mix capitalised and lower-case starts, and that decides wire order.
        ''' Ordinal sorting puts every upper-case initial before any lower-case one, so
        ''' GoalNetAreaAsForward is the first element of the record.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GoalNetAreaAsForwardField As Integer
        
        ''' <summary>
        ''' Each action record carries its own copy of both playfield sizes; they are not shared
        ''' between records. Nothing ties the two Doubles to each other or to xp and yp.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PLAYFIELD_LONGSIDE_METERSField As Double
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PLAYFIELD_SHORTSIDE_METERSField As Double
        
        ''' <summary>
        ''' aPlayedLeft is the first lower-case element written. It sorts before actiontype because,
        ''' after the shared 'a', 'P' (0x50) comes before 'c' (0x63).
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private aPlayedLeftField As Boolean
        
        ''' <summary>
        ''' actiontype and displayedtype are two independent Strings. Setting one never updates the
        ''' other, and either may be Nothing while the other holds text.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private actiontypeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private displayedtypeField As String
        
        ''' <summary>
        ''' gametimeMS is a plain Integer. No arithmetic or conversion happens on it in this class,
        ''' so any change of units is left to callers.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gametimeMSField As Integer
        
        ''' <summary>
        ''' goaldistance is text and nothing here parses it. A caller that needs a number must parse
        ''' it itself and handle Nothing and non-numeric text.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goaldistanceField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private hasVideoField As Boolean
        
        ''' <summary>
        ''' id gets no uniqueness check here. Two clsAction records can carry the same id, and the
        ''' setter compares only against this record's own value.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private idField As Integer
        
        ''' <summary>
        ''' playeridAway and playeridHome are separate Integers. Both may be non-zero or both zero
        ''' at once; no rule in this class makes them exclusive or ties either to team.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private playeridAwayField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private playeridHomeField As Integer
        
        ''' <summary>
        ''' scoringZoneSeenFromGK, shottype and subtype are unchecked Integers. Any value is stored
        ''' and sent as is, including codes the receiver does not recognise.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private scoringZoneSeenFromGKField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private shottypeField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private subtypeField As Integer
        
        ''' <summary>
        ''' team is an Integer with no link to aPlayedLeft or to the two player ids. Keeping those
        ''' consistent is up to the code that fills the record.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private teamField As Integer
        
        ''' <summary>
        ''' False is both the default and a value actually sent. A record lacking withError cannot
        ''' be told apart from one that sent False.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private withErrorField As Boolean
        
        ''' <summary>
        ''' xp and yp are independent Integers with no bounds check against the playfield sizes held
        ''' in the same record. Negative values are accepted as readily as positive ones.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private xpField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ypField As Integer
        
        ''' <summary>
        ''' ExtensionData carries no DataMember, so it is never written as an element of its own.
        ''' The serializer instead writes the unknown members it holds alongside the declared ones.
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
        ''' Worked order for this class: GoalNetAreaAsForward, then PLAYFIELD_LONGSIDE_METERS, then
        ''' PLAYFIELD_SHORTSIDE_METERS. 'G' precedes 'P', and 'L' precedes 'S' at the first
        ''' difference. All three come before every lower-case name.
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
        
        ''' <summary>
        ''' The setter accepts any Double, including negative, infinite or NaN values. No conversion
        ''' or rounding is applied.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PLAYFIELD_LONGSIDE_METERS() As Double
            Get
                Return Me.PLAYFIELD_LONGSIDE_METERSField
            End Get
            Set
                ' Double.Equals counts NaN as equal to NaN, so storing NaN over NaN raises
                ' nothing. It also counts 0.0 and -0.0 as equal, so switching between them changes
                ' neither the field nor the listeners.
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
                ' The same Double comparison applies here: NaN over NaN and -0.0 over 0.0 leave
                ' the field and listeners untouched.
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
                ' Strings are compared by reference, not by text. An equal string held in another
                ' instance still replaces the field and raises the event. Nothing over Nothing
                ' raises nothing, but "" over Nothing does.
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
                ' As with actiontype, equal text in a new string instance still counts as a
                ' change.
                If (Object.ReferenceEquals(Me.displayedtypeField, value) <> true) Then
                    Me.displayedtypeField = value
                    Me.RaisePropertyChanged("displayedtype")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' On a new object the field already holds 0, so assigning 0 raises no event; the first
        ''' non-zero value does. The same holds for every Integer member in these classes.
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
        ''' Assigning Nothing over existing text raises the event, and Nothing is then what gets
        ''' sent. For a String member that travels as a nil element, not as an empty one.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goaldistance() As String
            Get
                Return Me.goaldistanceField
            End Get
            Set
                ' goaldistance is a String, not a number, so it follows the reference rule above;
                ' equal text in a new instance raises the event.
                If (Object.ReferenceEquals(Me.goaldistanceField, value) <> true) Then
                    Me.goaldistanceField = value
                    Me.RaisePropertyChanged("goaldistance")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Like the other Booleans, hasVideo raises PropertyChanged only when the value actually
        ''' flips between True and False.
        ''' </summary>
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
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property id() As Integer
            Get
                Return Me.idField
            End Get
            Set
                ' The id comparison is by value; setting the same id again raises nothing.
                If (Me.idField.Equals(value) <> true) Then
                    Me.idField = value
                    Me.RaisePropertyChanged("id")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The away and home player setters notify under their own names. A listener that watches
        ''' only one of them misses changes made to the other.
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
        ''' Setting xp and then yp raises two separate events, one for each property. A listener
        ''' reacting to xp alone may still read the previous yp.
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
        ''' yp sorts last among this class's names, so it is the final element written for each
        ''' clsAction record.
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
        ''' Each class declares its own event and helper. A handler attached to one record hears
        ''' nothing about changes to another record, even one of the same class.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' This helper repeats the one in clsThreeStars but lives in each class separately. A
        ''' change to how notices are raised has to be made in all four classes.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' Handlers run synchronously. A handler that sets another property of this object
                ' re-enters a setter before the first setter has returned.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsGameOfficial", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice"),  _
     System.SerializableAttribute()>  _
    Partial Public Class clsGameOfficial
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' clsGameOfficial holds only String members, so an absent one reads as Nothing, not "".
        ''' Every setter compares by reference, so equal text in a new instance raises
        ''' PropertyChanged.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' All six fields are Strings that default to Nothing. None of them is trimmed, validated
        ''' or limited in length by this class.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private functionNameField As String
        
        ''' <summary>
        ''' goffNr is a String, so leading zeros and letters survive exactly as given. No numeric
        ''' conversion happens here.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goffNrField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goffPwdField As String
        
        ''' <summary>
        ''' personFirstName and personName are separate members. The class never combines them into
        ''' a full name.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private personFirstNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private personNameField As String
        
        ''' <summary>
        ''' personNationOlympic is free text; nothing here checks it against any list of codes.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private personNationOlympicField As String
        
        ''' <summary>
        ''' The getter and setter touch only the field and raise no notice. Replacing the extension
        ''' object is invisible to listeners.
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
        ''' Wire order for this class is functionName, goffNr, goffPwd, personFirstName, personName,
        ''' personNationOlympic. personName precedes personNationOlympic because at the first
        ''' difference 'm' sorts before 't'.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property functionName() As String
            Get
                Return Me.functionNameField
            End Get
            Set
                ' Worked case: reading functionName into a local and assigning it back passes the
                ' same reference, so no event is raised. Assigning a String.Copy of that text
                ' passes a new instance and raises one.
                If (Object.ReferenceEquals(Me.functionNameField, value) <> true) Then
                    Me.functionNameField = value
                    Me.RaisePropertyChanged("functionName")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' goffNr follows the same reference rule. Assigning text equal to the current value still
        ''' fires PropertyChanged when the text is a different String instance.
        ''' </summary>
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
                ' The same reference comparison applies: Nothing over Nothing raises nothing, but
                ' any new instance raises the event even with equal text.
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
        
        ''' <summary>
        ''' Assigning personName raises only "personName". Any value a caller builds from several
        ''' name members must be refreshed by that caller.
        ''' </summary>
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
        
        ''' <summary>
        ''' Subscribers attach per instance, as in the other classes. A list of officials needs a
        ''' handler added to each record to hear about all changes.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' RaisePropertyChanged is Protected, so only this class and classes derived from it can
        ''' raise the notice. Outside code triggers it only by assigning a property.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsGameWinningShot", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice"),  _
     System.SerializableAttribute()>  _
    Partial Public Class clsGameWinningShot
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' clsGameWinningShot keeps the same rules. An absent gwsShotOrder reads as 0, and an
        ''' absent hasScored reads as False, the same as values actually sent.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' goalie and player are plain Integers. Nothing here links them to records of other
        ''' classes or checks that they refer to anything.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalieField As Integer
        
        ''' <summary>
        ''' gwsShotOrder is not checked for sequence, gaps or repeats. Ordering several shots by it
        ''' is left to the caller.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gwsShotOrderField As Integer
        
        ''' <summary>
        ''' hasScored changes only when the value flips, so setting False on a new record raises
        ''' nothing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private hasScoredField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private idField As Integer
        
        ''' <summary>
        ''' isHomeTeam reads False both for an away shooter and for a record that lacked the
        ''' element.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private isHomeTeamField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private playerField As Integer
        
        ''' <summary>
        ''' As in the other classes, this property is hidden from property grids. It stays readable
        ''' and settable from code.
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
        ''' Wire order here is goalie, gwsShotOrder, hasScored, id, isHomeTeam, player. goalie comes
        ''' before gwsShotOrder because 'o' sorts before 'w', and id comes before isHomeTeam because
        ''' 'd' sorts before 's'.
        ''' </summary>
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
                ' The comparison is by value, so setting the same gwsShotOrder twice raises
                ' nothing. Two records with the same order value are not told apart here.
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
                If (Me.hasScoredField.Equals(value) <> true) Then
                    Me.hasScoredField = value
                    Me.RaisePropertyChanged("hasScored")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The id setter compares by value, like the Integer setters in clsAction. Setting a
        ''' record's current id again raises nothing.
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
        ''' player sorts last of the six names, so it is the final element written for each
        ''' clsGameWinningShot record.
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
        
        ''' <summary>
        ''' The event carries only the property name, not the old or new value. Listeners read the
        ''' current value from the sender after the field has changed.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' This is the same copy-then-test pattern as the other classes, so removing the last
            ' handler on another thread during a change cannot leave Nothing to call.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' The sender is Me, so one handler shared by several shot records can tell which
                ' record changed by checking the sender.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
