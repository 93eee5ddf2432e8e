' Holds one complete game report as it travels to and from the web service: the home and away
' teams, the three stars, the game data and a signature block, plus arrays of actions, officials,
' game-winning shots, goalkeeper changes, goals, penalties, each side's players and puck
' positions. Every data property keeps its value in a private backing field. Its setter stores a
' value only when it is a different object reference, then reports the change through
' RaisePropertyChanged so bound views can refresh. ExtensionData carries any incoming members this
' contract does not declare, so they survive a read-modify-send round trip.
Option Strict On
Option Explicit On


Namespace talveno3
    
    ''' <summary>
    ''' The contract name and namespace in the DataContract attribute must match the service's
    ''' contract, or the serializer will not map incoming elements onto this class.
    ''' DebuggerStepThrough makes the debugger step over these accessors, and Serializable also
    ''' allows formatter-based serialization of the fields below.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="CompleteGameReport", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice"),  _
     System.SerializableAttribute()>  _
    Public Class CompleteGameReport
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Filled by the data contract serializer with elements it could not match to a member, and
        ''' written back out when the object is sent again. NonSerialized keeps this buffer out of
        ''' formatter-based serialization.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets formatter-based deserialization accept a stream that lacks this field
        ''' and leave it Nothing. This rule holds for every backing field marked this way below.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AwayTeamField As clsTeam
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private HomeTeamField As clsTeam
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ThreeStarsField As clsThreeStars
        
        ''' <summary>
        ''' Each array field stays Nothing when the matching element is absent from the message, so
        ''' callers must check for Nothing before iterating or reading Length.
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
        ''' Browsable(false) hides this member from property grids, because it is serializer
        ''' bookkeeping rather than report data.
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
        ''' With no Name given, the property name is also the element name on the wire, so renaming
        ''' the property changes the contract the service sees.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AwayTeam() As clsTeam
            Get
                Return Me.AwayTeamField
            End Get
            Set
                ' The comparison is by reference, not content: assigning the instance already held
                ' raises nothing, while assigning a new instance with identical values still
                ' raises PropertyChanged. Assigning Nothing when the field is already Nothing is
                ' also a no-op.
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
        ''' The setter compares array references, so changing elements inside the existing array
        ''' raises no notification. To make listeners refresh, assign a different array instance.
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
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gamedata() As clsGamedata
            Get
                Return Me.gamedataField
            End Get
            Set
                ' The field is updated before the event is raised, so a handler that reads
                ' gamedata already sees the new value.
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
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property playersAway() As clsSinglePlayer()
            Get
                Return Me.playersAwayField
            End Get
            Set
                ' Each team's players list is independent, so replacing the away list notifies
                ' only "playersAway" and never "playersHome".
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
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property puckPositions() As clsPuckPosition()
            Get
                Return Me.puckPositionsField
            End Get
            Set
                ' Puck positions follow the same reference rule: listeners hear about a new array,
                ' but not about entries added to or edited in the current one.
                If (Object.ReferenceEquals(Me.puckPositionsField, value) <> true) Then
                    Me.puckPositionsField = value
                    Me.RaisePropertyChanged("puckPositions")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property signature() As clsSignatureBlock
            Get
                Return Me.signatureField
            End Get
            Set
                ' A signature assigned here replaces the previous reference outright, and nothing
                ' in this class checks it against the rest of the report.
                If (Object.ReferenceEquals(Me.signatureField, value) <> true) Then
                    Me.signatureField = value
                    Me.RaisePropertyChanged("signature")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Handlers run synchronously on the thread that calls the setter, so the setter does not
        ''' return until every handler has finished.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' The string passed in must match the property name exactly, because binding code matches
        ''' on it and this method does not check it. It is Protected so a derived class can raise
        ''' notifications for members it adds.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
