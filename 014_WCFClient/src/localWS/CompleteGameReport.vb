' Defines the complete game report as a serializable data contract for a WCF client. It carries
' the two teams, the three stars, the game data and a signature block as single objects, plus
' arrays of actions, officials, game-winning shots, goalkeeper changes, goals, penalties, both
' rosters and puck positions. Every data property stores into its own private field. A setter
' raises PropertyChanged only when it receives a different object reference. ExtensionData keeps
' any incoming members this contract does not declare, so a report that is read and sent back
' keeps them.
Option Strict On
Option Explicit On

Imports System

Namespace localWS
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="CompleteGameReport", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice"),  _
     System.SerializableAttribute()>  _
    Partial Public Class CompleteGameReport
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' This is excluded from field-based serialization, so only the data contract path carries
        ''' unknown members. The DataContractSerializer fills it through the ExtensionData property.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField, here and on every field below, lets field-based deserialization accept
        ''' older data that lacks this field, leaving it Nothing instead of failing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AwayTeamField As clsTeam
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private HomeTeamField As clsTeam
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ThreeStarsField As clsThreeStars
        
        ''' <summary>
        ''' The array fields stay Nothing when the incoming report omits them. Callers must handle
        ''' Nothing as well as an empty array.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private actionsField() As clsAction
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gameOfficialsField() As clsGameOfficial
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gameWinningShotsField() As clsGameWinningShot
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gamedataField As clsGamedata
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gkChangesField() As clsGKchange
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsField() As clsGoal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private penaltiesField() As clsPenalty
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private playersAwayField() As clsSinglePlayer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private playersHomeField() As clsSinglePlayer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private puckPositionsField() As clsPuckPosition
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private signatureField As clsSignatureBlock
        
        ''' <summary>
        ''' It is hidden from designer property grids, and unlike the data properties its setter
        ''' always assigns and raises no notification.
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
        ''' Without an explicit Name, the serialized element name is the property name, case
        ''' included. Renaming the property therefore changes the wire format.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AwayTeam() As clsTeam
            Get
                Return Me.AwayTeamField
            End Get
            Set
                ' The check compares references, not contents. Assigning the same clsTeam instance
                ' again raises nothing, while assigning a different instance with identical values
                ' still raises AwayTeam. This pattern repeats in each setter below.
                If (Object.ReferenceEquals(Me.AwayTeamField, value) <> true) Then
                    Me.AwayTeamField = value
                    Me.RaisePropertyChanged("AwayTeam")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property HomeTeam() As clsTeam
            Get
                Return Me.HomeTeamField
            End Get
            Set
                If (Object.ReferenceEquals(Me.HomeTeamField, value) <> true) Then
                    Me.HomeTeamField = value
                    Me.RaisePropertyChanged("HomeTeam")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ThreeStars() As clsThreeStars
            Get
                Return Me.ThreeStarsField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ThreeStarsField, value) <> true) Then
                    Me.ThreeStarsField = value
                    Me.RaisePropertyChanged("ThreeStars")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The getter returns the stored array itself. If a caller replaces actions(0) in place,
        ''' the report changes but no PropertyChanged fires, because the reference is unchanged.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property actions() As clsAction()
            Get
                Return Me.actionsField
            End Get
            Set
                ' For example, if a caller edits the array and assigns that same array back,
                ' nothing fires. To notify listeners of a changed list, the caller must assign a
                ' new array.
                If (Object.ReferenceEquals(Me.actionsField, value) <> true) Then
                    Me.actionsField = value
                    Me.RaisePropertyChanged("actions")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gameOfficials() As clsGameOfficial()
            Get
                Return Me.gameOfficialsField
            End Get
            Set
                If (Object.ReferenceEquals(Me.gameOfficialsField, value) <> true) Then
                    Me.gameOfficialsField = value
                    Me.RaisePropertyChanged("gameOfficials")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gameWinningShots() As clsGameWinningShot()
            Get
                Return Me.gameWinningShotsField
            End Get
            Set
                If (Object.ReferenceEquals(Me.gameWinningShotsField, value) <> true) Then
                    Me.gameWinningShotsField = value
                    Me.RaisePropertyChanged("gameWinningShots")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' gamedata is a single object, not an array, so a change inside it is invisible to this
        ''' class's notifications.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gamedata() As clsGamedata
            Get
                Return Me.gamedataField
            End Get
            Set
                If (Object.ReferenceEquals(Me.gamedataField, value) <> true) Then
                    Me.gamedataField = value
                    Me.RaisePropertyChanged("gamedata")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gkChanges() As clsGKchange()
            Get
                Return Me.gkChangesField
            End Get
            Set
                If (Object.ReferenceEquals(Me.gkChangesField, value) <> true) Then
                    Me.gkChangesField = value
                    Me.RaisePropertyChanged("gkChanges")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goals() As clsGoal()
            Get
                Return Me.goalsField
            End Get
            Set
                If (Object.ReferenceEquals(Me.goalsField, value) <> true) Then
                    Me.goalsField = value
                    Me.RaisePropertyChanged("goals")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property penalties() As clsPenalty()
            Get
                Return Me.penaltiesField
            End Get
            Set
                If (Object.ReferenceEquals(Me.penaltiesField, value) <> true) Then
                    Me.penaltiesField = value
                    Me.RaisePropertyChanged("penalties")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The away and home rosters are separate arrays of the same element type. Nothing here
        ''' keeps them consistent with AwayTeam and HomeTeam.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property playersAway() As clsSinglePlayer()
            Get
                Return Me.playersAwayField
            End Get
            Set
                If (Object.ReferenceEquals(Me.playersAwayField, value) <> true) Then
                    Me.playersAwayField = value
                    Me.RaisePropertyChanged("playersAway")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property playersHome() As clsSinglePlayer()
            Get
                Return Me.playersHomeField
            End Get
            Set
                If (Object.ReferenceEquals(Me.playersHomeField, value) <> true) Then
                    Me.playersHomeField = value
                    Me.RaisePropertyChanged("playersHome")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The code does not order puck positions or tie them to actions. Whatever order the
        ''' service sends is kept as received.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property puckPositions() As clsPuckPosition()
            Get
                Return Me.puckPositionsField
            End Get
            Set
                If (Object.ReferenceEquals(Me.puckPositionsField, value) <> true) Then
                    Me.puckPositionsField = value
                    Me.RaisePropertyChanged("puckPositions")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The signature block is stored and raised like the other members. This class neither
        ''' computes it nor checks it against the report contents.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property signature() As clsSignatureBlock
            Get
                Return Me.signatureField
            End Get
            Set
                If (Object.ReferenceEquals(Me.signatureField, value) <> true) Then
                    Me.signatureField = value
                    Me.RaisePropertyChanged("signature")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Binding clients subscribe here. With no subscribers, RaiseEvent in Visual Basic does
        ''' nothing, so setters work without any listener attached.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' It is Protected so that other parts of this partial class or subclasses can notify for
        ''' members they add. The name passed must match the property name exactly, as each setter
        ''' above does, or bound views will not refresh.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
