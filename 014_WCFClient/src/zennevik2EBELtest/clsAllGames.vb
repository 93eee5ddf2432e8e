' Holds a list of games exchanged with a service as one data object, wrapping an array of
' clsSingleGame from the same namespace. The allGames setter replaces the whole array and raises
' PropertyChanged only when a different array instance is assigned. ExtensionData keeps members
' the service sends that this class does not declare.
Namespace zennevik2EBELtest
    
    ''' <summary>
    ''' Game list type for this service reference. It has the same contract name and namespace as
    ''' the talveno3 reference's clsAllGames, but the two generated classes are separate types. An
    ''' instance of one cannot be assigned to the other; copy the data across instead.
    ''' </summary>
    <System.Serializable(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsAllGames", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice")>  _
    Public Class clsAllGames
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Stays Nothing when the reply omits allGames, so callers should check it before indexing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private allGamesField() As clsSingleGame
        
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
        Public Property allGames() As clsSingleGame()
            Get
                Return Me.allGamesField
            End Get
            Set
                ' Compared by reference, so assigning the same array again, even after editing its
                ' elements, raises no event. Only a new array, or Nothing in place of an array,
                ' raises one.
                If (Object.ReferenceEquals(Me.allGamesField, value) <> true) Then
                    Me.allGamesField = value
                    Me.RaisePropertyChanged("allGames")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copied to a local so that a handler removed between the test and the call cannot
            ' leave a Nothing delegate to be invoked.
            Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChangedHandler) Is Nothing) Then
                propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
End Namespace
