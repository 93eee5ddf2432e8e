' Carries one complete game report between this client and a web service as a data contract. The
' report holds the two teams, per-side player lists, officials, goals, penalties, goalkeeper
' changes, actions, puck positions, game-winning shots, three stars, general game data and a
' signature block. Each public property is a serialized data member backed by a private field.
' Each setter raises PropertyChanged when a different object reference is assigned, so bound views
' can refresh. Members the local contract does not know about are kept in ExtensionData, which
' lets a received report be sent back without losing them.
Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace zennevik2SYTAVIO
    
    ''' <summary>
    ''' The contract Name and Namespace must match what the service sends, or the
    ''' DataContractSerializer will not bind incoming XML to this class. SerializableAttribute also
    ''' allows the older field-based formatters. DebuggerStepThrough makes the debugger step over
    ''' these accessors.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="CompleteGameReport", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice"),  _
     System.SerializableAttribute()>  _
    Public Class CompleteGameReport
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Field-based formatters skip this field because of NonSerialized. The data contract
        ''' serializer fills it through IExtensibleDataObject instead.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets field-based deserialization accept older payloads that lack this
        ''' field, leaving it Nothing. Every data field below is marked the same way.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AwayTeamField As clsTeam
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private HomeTeamField As clsTeam
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ThreeStarsField As clsThreeStars
        
        ''' <summary>
        ''' The collections are plain arrays. A report with no entries may arrive as Nothing or as
        ''' an empty array, so readers should check for both.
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
        ''' The data contract serializer stores unrecognised XML members here on read and writes
        ''' them back on write. Hidden from property grids by Browsable(False), and it raises no
        ''' change notification.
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
        ''' AwayTeam and HomeTeam are separate members with identical handling. The serialized
        ''' member name is the property name, so renaming a property changes the wire format.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AwayTeam() As clsTeam
            Get
                Return Me.AwayTeamField
            End Get
            Set
                ' Only a change of reference counts. Assigning the same clsTeam instance again
                ' raises nothing. Assigning Nothing over Nothing raises nothing. Assigning a
                ' different instance with equal contents does raise.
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
        ''' The lower-case names such as actions, goals and penalties are the data member names on
        ''' the wire. They must keep matching the service's casing exactly.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property actions() As clsAction()
            Get
                Return Me.actionsField
            End Get
            Set
                ' Arrays are compared by reference, not by contents. Editing elements in place,
                ' such as actions(0) = x, raises no PropertyChanged, because the field still
                ' points at the same array. Assigning a new array raises it even when it holds the
                ' same items.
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
        ''' A single object rather than an array, but with the same reference-change rule as the
        ''' other members.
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
        ''' Away and home players are two separate arrays of the same element type. Which side a
        ''' player belongs to is decided by which property holds them, not by the element.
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
        ''' Last member of the report, with the same reference-based change rule. Nothing here
        ''' validates or recomputes the signature when other members change.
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
        ''' Subscribers receive the exact property name string passed to RaisePropertyChanged.
        ''' Binding code matches on that string.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Each setter passes its own property name as a literal string. If a property is renamed,
        ''' the literal must be updated too, or listeners will look for a name that no longer
        ''' exists.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when there are no subscribers, so setters are harmless
            ' before any binding is attached. Handlers run synchronously on the thread that called
            ' the setter.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
