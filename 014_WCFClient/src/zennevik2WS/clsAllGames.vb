' Holds an array of clsSingleGame as one data contract object. Elements the contract does not
' define are kept in ExtensionData, and assigning a different array raises PropertyChanged.
Option Strict On
Option Explicit On

Imports System
Imports System.Runtime.Serialization

Namespace zennevik2WS
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")>  _
    <System.Serializable(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsAllGames", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice")>  _
    Public Class clsAllGames
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Can be Nothing when the element is absent from the reply, so check before iterating; an
        ''' empty array is a separate case.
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
                ' Compared by reference: replacing the array raises the event, but changing items
                ' inside the existing array does not, because this setter never runs.
                If (Object.ReferenceEquals(Me.allGamesField, value) <> true) Then
                    Me.allGamesField = value
                    Me.RaisePropertyChanged("allGames")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' With no handler attached, RaiseEvent does nothing; handlers run synchronously on the
        ''' thread that called the setter.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
