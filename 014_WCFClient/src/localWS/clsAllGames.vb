' Data contract for a response that carries an array of clsSingleGame objects, exchanged under the
' LOSwebservice contract namespace. The DataContractSerializer reads and writes allGames through
' its property. Any members the service sends that this type does not declare are kept in
' ExtensionData so they survive a round trip. Setting allGames to a new array raises
' PropertyChanged so bound views can refresh.
Option Strict On
Option Explicit On

Namespace localWS
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsAllGames", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice")>  _
    Public Class clsAllGames
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Excluded from binary serialization; it matters only to the data contract serializer.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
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
                ' The check is by reference: assigning the same array instance again, even after
                ' its elements were changed, raises no event.
                If (Object.ReferenceEquals(Me.allGamesField, value) <> true) Then
                    Me.allGamesField = value
                    Me.RaisePropertyChanged("allGames")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
