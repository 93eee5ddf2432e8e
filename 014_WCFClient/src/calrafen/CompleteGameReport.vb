' A data contract that carries one game's complete report between this client and the service:
' both teams, the three stars, game data and a signature block, plus arrays of actions, officials,
' game-winning shots, goalkeeper changes, goals, penalties, each side's players and puck
' positions. Every data property setter except ExtensionData stores a value only when it is a
' different reference, then raises PropertyChanged with that property's name. Elements the
' contract does not declare are kept in ExtensionData, so sending a received report back preserves
' them. No call order is needed, and every field starts as Nothing.
Imports System.Runtime.Serialization

Namespace calrafen
    
    ''' <summary>
    ''' The DataContractSerializer matches incoming XML by this contract name and namespace, so
    ''' changing either stops the report from binding to what the service sends. Serializable lets
    ''' formatters that use fields instead of data members also handle the type.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="CompleteGameReport", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice"),  _
     System.SerializableAttribute()>  _
    Public Class CompleteGameReport
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Only the DataContractSerializer fills this field, and NonSerialized keeps it out of
        ''' field-based serialization.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets field-based deserialization accept a stream that lacks this field,
        ''' leaving it Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AwayTeamField As clsTeam
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private HomeTeamField As clsTeam
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ThreeStarsField As clsThreeStars
        
        ''' <summary>
        ''' When the service omits a collection, the array stays Nothing rather than becoming empty,
        ''' so readers must test for Nothing before looping.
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
        Private playersAwayField() As clsPlayer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private playersHomeField() As clsPlayer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private puckPositionsField() As clsPuckPosition
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private signatureField As clsSignatureBlock
        
        ''' <summary>
        ''' Browsable false hides this plumbing from designer property grids.
        ''' </summary>
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                ' Unlike the data properties, this setter neither compares values nor raises
                ' PropertyChanged.
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' DataMember without a Name makes the property name the element name on the wire, so
        ''' renaming AwayTeam would break matching with the service.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AwayTeam() As clsTeam
            Get
                Return Me.AwayTeamField
            End Get
            Set
                ' ReferenceEquals compares identity, not content. Assigning a new clsTeam with
                ' identical values still notifies, changing the current team in place notifies
                ' nothing, and setting Nothing over Nothing is silent.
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
                ' The same identity test as AwayTeam applies, so home and away changes notify
                ' independently.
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
                ' Assigning the object already held raises no event, so repeated writes during
                ' deserialization or binding stay quiet.
                If (Object.ReferenceEquals(Me.ThreeStarsField, value) <> true) Then
                    Me.ThreeStarsField = value
                    Me.RaisePropertyChanged("ThreeStars")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property actions() As clsAction()
            Get
                Return Me.actionsField
            End Get
            Set
                ' Replacing one element inside the existing array keeps the same reference and
                ' raises nothing. To refresh listeners, assign a new array.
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
                ' The same array rule applies: only a new array reference fires gameOfficials.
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
                ' The notification fires only when the array reference changes, for example when
                ' swapping in a rebuilt array of two shots after a third is added.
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
                ' Edits made inside the current clsGamedata instance go unnoticed by this class,
                ' because only the reference is compared.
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
                ' The notification fires only for a new array reference, never for edits made to
                ' the current array.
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
                ' If goals were appended by copying into a larger array and assigning it,
                ' listeners hear "goals" once for that assignment.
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
                ' The same reference rule as the other arrays applies to penalties.
                If (Object.ReferenceEquals(Me.penaltiesField, value) <> true) Then
                    Me.penaltiesField = value
                    Me.RaisePropertyChanged("penalties")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property playersAway() As clsPlayer()
            Get
                Return Me.playersAwayField
            End Get
            Set
                ' playersAway and playersHome are separate arrays with separate notifications, so
                ' changing one side leaves the other's listeners untouched.
                If (Object.ReferenceEquals(Me.playersAwayField, value) <> true) Then
                    Me.playersAwayField = value
                    Me.RaisePropertyChanged("playersAway")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property playersHome() As clsPlayer()
            Get
                Return Me.playersHomeField
            End Get
            Set
                ' The notification fires only when a different array instance is assigned.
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
                ' The notification fires on a new reference only, so a rebuilt array must be
                ' assigned, not edited in place, for listeners to see it.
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
                ' Assigning the signature block already held raises nothing.
                If (Object.ReferenceEquals(Me.signatureField, value) <> true) Then
                    Me.signatureField = value
                    Me.RaisePropertyChanged("signature")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Bindings subscribe here, and each data property setter above raises it after storing a
        ''' changed reference.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so derived types can notify, while Me is always passed as the sender.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when no handler is attached, and the name passed must equal
            ' the property name exactly for bindings to refresh the right member.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
