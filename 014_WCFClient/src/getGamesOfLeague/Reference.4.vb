' Defines two data contract classes that carry service data through the WCF data contract
' serializer: clsPuckPosition holds a display string, a flag and several integer timing, zone and
' id values, and clsAllGames wraps an array of clsSingleGame. Each property setter compares the
' incoming value with the stored one, and only on a change stores it and calls
' RaisePropertyChanged. RaisePropertyChanged fires the PropertyChanged event, so bound consumers
' see only real changes. ExtensionData keeps message members the contract does not declare, so
' reading an object and sending it back preserves them.
Option Strict On
Option Explicit On


Namespace getGamesOfLeague
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsPuckPosition", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice"),  _
     System.SerializableAttribute()>  _
    Partial Public Class clsPuckPosition
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Receives elements from incoming messages that match no declared member, so they can be
        ''' written out again on re-serialization. NonSerialized keeps this field out of the binary
        ''' formatter path that SerializableAttribute enables.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets binary deserialization succeed when a stream lacks this field. The
        ''' field then keeps its default, which is Nothing for this string.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private displayedtypeField As String
        
        ''' <summary>
        ''' A missing element leaves the default 0, so a sent 0 and an absent value look the same to
        ''' callers.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private durationMSField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private exitZoneField As Integer
        
        ''' <summary>
        ''' A missing element leaves this False, so False cannot tell an explicit value from an
        ''' absent one.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private homeTeamPlayedLeftField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private idField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private timeBeginMSField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private timeEndMSField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private zoneField As Integer
        
        '''<summary>
        '''Gets or sets the extension data associated with this
        '''  serialized object. This property is part of the implementation
        '''  of the System.Runtime.Serialization.IExtensibleDataObject
        '''  interface used for .NET serialization.
        '''
        '''  See http://go.microsoft.com/fwlink/?LinkID=232880 for more
        '''  information about load and forward compatibility.
        '''</summary>
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property displayedtype() As String
            Get
                Return Me.displayedtypeField
            End Get
            Set
                ' The check compares references, not text. An equal string held in a different
                ' instance counts as a change and still raises the event. Only the same instance,
                ' or Nothing replacing Nothing, suppresses it.
                If (Object.ReferenceEquals(Me.displayedtypeField, value) <> true) Then
                    Me.displayedtypeField = value
                    Me.RaisePropertyChanged("displayedtype")
                End If
            End Set
        End Property
        
        '''<remarks/>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property durationMS() As Integer
            Get
                Return Me.durationMSField
            End Get
            Set
                ' Value equality: setting 500 when 500 is already stored changes nothing and
                ' raises no event, while 500 to 501 stores the value and notifies.
                If (Me.durationMSField.Equals(value) <> true) Then
                    Me.durationMSField = value
                    Me.RaisePropertyChanged("durationMS")
                End If
            End Set
        End Property
        
        '''<remarks/>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property exitZone() As Integer
            Get
                Return Me.exitZoneField
            End Get
            Set
                If (Me.exitZoneField.Equals(value) <> true) Then
                    Me.exitZoneField = value
                    Me.RaisePropertyChanged("exitZone")
                End If
            End Set
        End Property
        
        '''<remarks/>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property homeTeamPlayedLeft() As Boolean
            Get
                Return Me.homeTeamPlayedLeftField
            End Get
            Set
                If (Me.homeTeamPlayedLeftField.Equals(value) <> true) Then
                    Me.homeTeamPlayedLeftField = value
                    Me.RaisePropertyChanged("homeTeamPlayedLeft")
                End If
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property timeBeginMS() As Integer
            Get
                Return Me.timeBeginMSField
            End Get
            Set
                If (Me.timeBeginMSField.Equals(value) <> true) Then
                    Me.timeBeginMSField = value
                    Me.RaisePropertyChanged("timeBeginMS")
                End If
            End Set
        End Property
        
        '''<remarks/>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property timeEndMS() As Integer
            Get
                Return Me.timeEndMSField
            End Get
            Set
                If (Me.timeEndMSField.Equals(value) <> true) Then
                    Me.timeEndMSField = value
                    Me.RaisePropertyChanged("timeEndMS")
                End If
            End Set
        End Property
        
        '''<remarks/>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property zone() As Integer
            Get
                Return Me.zoneField
            End Get
            Set
                If (Me.zoneField.Equals(value) <> true) Then
                    Me.zoneField = value
                    Me.RaisePropertyChanged("zone")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' A field-style event whose hidden backing delegate, PropertyChangedEvent, is what
        ''' RaisePropertyChanged reads.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The delegate is copied into a local before the check. A handler removed on another
            ' thread between the check and the call then cannot cause a NullReferenceException.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers, the setter only stores the value and this does nothing.
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
End Namespace

Namespace talveno3
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsAllGames", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice"),  _
     System.SerializableAttribute()>  _
    Partial Public Class clsAllGames
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Same role as in clsPuckPosition: it holds undeclared incoming members for a round trip
        ''' and is kept out of binary serialization.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Stays Nothing when the element is absent from the message, which callers must handle
        ''' separately from an empty array.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private allGamesField() As clsSingleGame
        
        '''<summary>
        '''Gets or sets the extension data associated with this
        '''  serialized object. This property is part of the implementation
        '''  of the System.Runtime.Serialization.IExtensibleDataObject
        '''  interface used for .NET serialization.
        '''
        '''  See http://go.microsoft.com/fwlink/?LinkID=232880 for more
        '''  information about load and forward compatibility.
        '''</summary>
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property allGames() As clsSingleGame()
            Get
                Return Me.allGamesField
            End Get
            Set
                ' Reference comparison on the array: reassigning the same instance after editing
                ' its elements in place raises no event. Only assigning a different array, or
                ' Nothing, notifies.
                If (Object.ReferenceEquals(Me.allGamesField, value) <> true) Then
                    Me.allGamesField = value
                    Me.RaisePropertyChanged("allGames")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same pattern as in clsPuckPosition: the backing delegate is copied, null-checked, then
        ''' invoked with this instance as sender.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
End Namespace
