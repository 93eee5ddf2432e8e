' Holds one complete game report: both teams and their player lists, goals, penalties, goalkeeper
' changes, game-winning shots, officials, actions, puck positions, three stars, game data and a
' signature block. DataContractSerializer reads and writes it under the contract name and
' namespace given in the class attributes. Each property setter stores a value only when it is a
' different object reference, then raises PropertyChanged with the property's name so bound views
' can refresh. ExtensionData keeps any incoming members the class does not declare, so they can be
' written back out unchanged.
Imports System.Runtime.Serialization

Namespace zennevik2WS
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="CompleteGameReport", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice"),  _
     System.SerializableAttribute()>  _
    Partial Public Class CompleteGameReport
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' NonSerialized keeps this field out of the Serializable (binary) path.
        ''' DataContractSerializer fills it through IExtensibleDataObject instead, storing members
        ''' found in the incoming data that match no DataMember here.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField on this and the following fields lets Serializable-style deserialization
        ''' succeed when a stream lacks the field, leaving it Nothing instead of failing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AwayTeamField As clsTeam
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private HomeTeamField As clsTeam
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ThreeStarsField As clsThreeStars
        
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
        ''' Hidden from property grids by Browsable(false). Unlike the data properties, its setter
        ''' raises no PropertyChanged, since it carries only pass-through data.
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
        ''' DataMember with no Name uses the property name as the element name. The serializer goes
        ''' through this getter and setter, so renaming the property changes the wire name and
        ''' breaks matching with the other side.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AwayTeam() As clsTeam
            Get
                Return Me.AwayTeamField
            End Get
            Set
                ' ReferenceEquals tests identity, not content. Assigning a new clsTeam with
                ' identical values still raises the event, while reassigning the same instance
                ' does nothing. Nothing to Nothing also does nothing.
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
                ' The same identity check applies here: mutating members of the current
                ' clsThreeStars object raises no ThreeStars notification, because the reference
                ' stays the same.
                If (Object.ReferenceEquals(Me.ThreeStarsField, value) <> true) Then
                    Me.ThreeStarsField = value
                    Me.RaisePropertyChanged("ThreeStars")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' For array properties the check compares array references. Replacing actions(0) in place
        ''' leaves the reference unchanged and raises nothing. Assigning a new array, even one
        ''' holding the same elements, raises "actions".
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property actions() As clsAction()
            Get
                Return Me.actionsField
            End Get
            Set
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
        ''' The lower-case spelling is the serialized element name, so it must stay exactly
        ''' "gamedata" to match the data exchanged with the service.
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
        
        ''' <summary>
        ''' gkChanges replaces the whole clsGKchange array. Growing it with ReDim Preserve yields a
        ''' new array, so assigning the result back raises "gkChanges". Editing elements of the
        ''' current array does not.
        ''' </summary>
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
        ''' playersAway and playersHome are independent arrays. Setting one raises only its own
        ''' name, so listeners watching both must subscribe to both names.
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
        ''' puckPositions follows the same reference rule. Appending positions requires building and
        ''' assigning a new array for the change to be announced.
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
        ''' Unlike most members here, the signature block is a single object rather than an array.
        ''' The change check still compares only the reference.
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
        ''' Implements INotifyPropertyChanged. Each data property setter above raises it after
        ''' storing the new value, so handlers read the updated value.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Every setter funnels through here, and the name it passes must match the property name
        ''' exactly, since binding matches on that string. Protected so that code elsewhere in this
        ''' partial class, or a derived class, can raise notifications too.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when no handler is attached, so setters work without
            ' subscribers. The sender passed is always this report.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
