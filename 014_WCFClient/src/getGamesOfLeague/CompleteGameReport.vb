' Holds one game's complete report as exchanged with the service: the two teams, the three stars,
' general game data, a signature block, and arrays of actions, officials, game-winning shots,
' goalie changes, goals, penalties, each side's players and puck positions. During deserialization
' the DataContractSerializer writes each value through its DataMember property setter into a
' private backing field. Any element it does not recognise is kept in ExtensionData, so it is sent
' back unchanged if the object is serialized again. Every setter stores a value only when it is a
' different reference, then announces the change through RaisePropertyChanged so data-bound views
' refresh. No field depends on another, and properties can be set in any order.
Option Strict On
Option Explicit On

Imports System
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace getGamesOfLeague
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="CompleteGameReport", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice"),  _
     System.SerializableAttribute()>  _
    Partial Public Class CompleteGameReport
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' NonSerialized keeps the unknown-element store out of formatter-based serialization that
        ''' the Serializable attribute allows, so it travels only with data contract serialization.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets formatter-based deserialization accept a stream that lacks this
        ''' field, leaving it Nothing instead of failing; every backing field below carries the same
        ''' marker for the same reason.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AwayTeamField As WCFClient.getGamesOfLeague.clsTeam
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private HomeTeamField As WCFClient.getGamesOfLeague.clsTeam
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ThreeStarsField As WCFClient.getGamesOfLeague.clsThreeStars
        
        ''' <summary>
        ''' The array fields start as Nothing and stay Nothing when the incoming message omits the
        ''' element, so callers must check for Nothing as well as for zero length before iterating.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private actionsField() As WCFClient.getGamesOfLeague.clsAction
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gameOfficialsField() As WCFClient.getGamesOfLeague.clsGameOfficial
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gameWinningShotsField() As WCFClient.getGamesOfLeague.clsGameWinningShot
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gamedataField As WCFClient.getGamesOfLeague.clsGamedata
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gkChangesField() As WCFClient.getGamesOfLeague.clsGKchange
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsField() As WCFClient.getGamesOfLeague.clsGoal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private penaltiesField() As WCFClient.getGamesOfLeague.clsPenalty
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private playersAwayField() As WCFClient.getGamesOfLeague.clsPlayer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private playersHomeField() As WCFClient.getGamesOfLeague.clsPlayer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private puckPositionsField() As WCFClient.getGamesOfLeague.clsPuckPosition
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private signatureField As WCFClient.getGamesOfLeague.clsSignatureBlock
        
        ''' <summary>
        ''' Browsable(false) hides this property from property grids; its contents are opaque and
        ''' only meaningful to the serializer that filled them.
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
        Public Property AwayTeam() As WCFClient.getGamesOfLeague.clsTeam
            Get
                Return Me.AwayTeamField
            End Get
            Set
                ' The check compares references, not contents, so assigning the object already
                ' held (or Nothing when the field is already Nothing) is a no-op and raises no
                ' event; assigning an equal but distinct object still raises one.
                If (Object.ReferenceEquals(Me.AwayTeamField, value) <> true) Then
                    Me.AwayTeamField = value
                    Me.RaisePropertyChanged("AwayTeam")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property HomeTeam() As WCFClient.getGamesOfLeague.clsTeam
            Get
                Return Me.HomeTeamField
            End Get
            Set
                ' Same reference-based rule as AwayTeam, so the home and away teams notify
                ' independently.
                If (Object.ReferenceEquals(Me.HomeTeamField, value) <> true) Then
                    Me.HomeTeamField = value
                    Me.RaisePropertyChanged("HomeTeam")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ThreeStars() As WCFClient.getGamesOfLeague.clsThreeStars
            Get
                Return Me.ThreeStarsField
            End Get
            Set
                ' Changes to members inside the held ThreeStars object are not seen here; only
                ' replacing the whole object raises PropertyChanged for this property.
                If (Object.ReferenceEquals(Me.ThreeStarsField, value) <> true) Then
                    Me.ThreeStarsField = value
                    Me.RaisePropertyChanged("ThreeStars")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property actions() As WCFClient.getGamesOfLeague.clsAction()
            Get
                Return Me.actionsField
            End Get
            Set
                ' For arrays the reference rule means that writing into elements of the existing
                ' array raises nothing. To notify listeners, assign a new array: for example,
                ' replacing a 3-element array with a 4-element copy raises "actions" once.
                If (Object.ReferenceEquals(Me.actionsField, value) <> true) Then
                    Me.actionsField = value
                    Me.RaisePropertyChanged("actions")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gameOfficials() As WCFClient.getGamesOfLeague.clsGameOfficial()
            Get
                Return Me.gameOfficialsField
            End Get
            Set
                ' Like every array property here, the array is stored as given; the caller and
                ' this object share the same instance afterwards.
                If (Object.ReferenceEquals(Me.gameOfficialsField, value) <> true) Then
                    Me.gameOfficialsField = value
                    Me.RaisePropertyChanged("gameOfficials")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gameWinningShots() As WCFClient.getGamesOfLeague.clsGameWinningShot()
            Get
                Return Me.gameWinningShotsField
            End Get
            Set
                ' Follows the same replace-to-notify rule as actions.
                If (Object.ReferenceEquals(Me.gameWinningShotsField, value) <> true) Then
                    Me.gameWinningShotsField = value
                    Me.RaisePropertyChanged("gameWinningShots")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gamedata() As WCFClient.getGamesOfLeague.clsGamedata
            Get
                Return Me.gamedataField
            End Get
            Set
                ' Only replacing the whole game data object raises a notification; edits to its
                ' own members do not.
                If (Object.ReferenceEquals(Me.gamedataField, value) <> true) Then
                    Me.gamedataField = value
                    Me.RaisePropertyChanged("gamedata")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gkChanges() As WCFClient.getGamesOfLeague.clsGKchange()
            Get
                Return Me.gkChangesField
            End Get
            Set
                ' Goalie change entries follow the same reference rule as the other arrays.
                If (Object.ReferenceEquals(Me.gkChangesField, value) <> true) Then
                    Me.gkChangesField = value
                    Me.RaisePropertyChanged("gkChanges")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goals() As WCFClient.getGamesOfLeague.clsGoal()
            Get
                Return Me.goalsField
            End Get
            Set
                ' Follows the same reference rule as the other arrays.
                If (Object.ReferenceEquals(Me.goalsField, value) <> true) Then
                    Me.goalsField = value
                    Me.RaisePropertyChanged("goals")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property penalties() As WCFClient.getGamesOfLeague.clsPenalty()
            Get
                Return Me.penaltiesField
            End Get
            Set
                ' Follows the same reference rule as the other arrays.
                If (Object.ReferenceEquals(Me.penaltiesField, value) <> true) Then
                    Me.penaltiesField = value
                    Me.RaisePropertyChanged("penalties")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property playersAway() As WCFClient.getGamesOfLeague.clsPlayer()
            Get
                Return Me.playersAwayField
            End Get
            Set
                ' Away and home player lists are separate arrays with separate notifications, so
                ' updating one side never signals the other.
                If (Object.ReferenceEquals(Me.playersAwayField, value) <> true) Then
                    Me.playersAwayField = value
                    Me.RaisePropertyChanged("playersAway")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property playersHome() As WCFClient.getGamesOfLeague.clsPlayer()
            Get
                Return Me.playersHomeField
            End Get
            Set
                ' The property name string passed below must match the property name exactly,
                ' otherwise bound controls listening for "playersHome" will not refresh.
                If (Object.ReferenceEquals(Me.playersHomeField, value) <> true) Then
                    Me.playersHomeField = value
                    Me.RaisePropertyChanged("playersHome")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property puckPositions() As WCFClient.getGamesOfLeague.clsPuckPosition()
            Get
                Return Me.puckPositionsField
            End Get
            Set
                ' Puck positions follow the same replace-to-notify rule as the other arrays.
                If (Object.ReferenceEquals(Me.puckPositionsField, value) <> true) Then
                    Me.puckPositionsField = value
                    Me.RaisePropertyChanged("puckPositions")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property signature() As WCFClient.getGamesOfLeague.clsSignatureBlock
            Get
                Return Me.signatureField
            End Get
            Set
                ' Only a different signature block reference triggers the event; reassigning the
                ' current one does nothing.
                If (Object.ReferenceEquals(Me.signatureField, value) <> true) Then
                    Me.signatureField = value
                    Me.RaisePropertyChanged("signature")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Raised with the changed property's name after the new value is stored, so handlers that
        ''' read the property see the updated value.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Every setter funnels through here; Protected lets other parts of this partial class or
        ''' derived classes raise the event too. In Visual Basic, RaiseEvent with no subscribers
        ''' does nothing, so setting properties before any view binds is harmless.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
