' Defines two data contracts in the LOSwebservice schema namespace: clsSingleGameQuick carries one
' game's date, status, phase, teams, goals and live-time text, and clsAllTeams wraps an array of
' clsSingleTeam. In both classes each private field backs one DataMember property, and the
' serializer fills the object through those properties. Every setter compares the new value with
' the stored one and raises PropertyChanged only when they differ. The ExtensionData property
' keeps any XML members the serializer does not recognise, so they are written back out when the
' object is sent again.
Option Strict On
Option Explicit On


Namespace zennevik2EBELtest
    
    ''' <summary>
    ''' DataContractSerializer matches incoming XML by the Name and Namespace given here, not by the
    ''' class name, so changing either string breaks the exchange with the service.
    ''' SerializableAttribute also lets formatters that honour it handle the type, and
    ''' DebuggerStepThrough makes the debugger step over these members instead of into them.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsSingleGameQuick", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice"),  _
     System.SerializableAttribute()>  _
    Public Class clsSingleGameQuick
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' NonSerialized keeps this field out of formatters driven by SerializableAttribute;
        ''' DataContractSerializer reaches it only through the IExtensibleDataObject property below.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets formatters driven by SerializableAttribute accept a stream where this
        ''' member is absent. Any field missing from the incoming data keeps its type default:
        ''' Date.MinValue for Date, 0 for Integer, Nothing for String.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gameDateField As Date
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gameEndedInPhaseField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gameEndedInPhaseSTRField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gameNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gameStatusField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gameStatusAsTextField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gamedayField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gameidField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsAField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsBField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lastOnlineScoringActionField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lastchangeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private liveTimeMMSSField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private teamAidField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private teamAseasonalLongNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private teamAseasonalShortNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private teamBidField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private teamBseasonalLongNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private teamBseasonalShortNameField As String
        
        ''' <summary>
        ''' Holds members that were present in received XML but match no DataMember here, and
        ''' replays them when this object is serialized again. Browsable(false) hides it from
        ''' property grids, and the setter neither compares values nor raises PropertyChanged.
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
        ''' A DataMember with no Name or Order uses the property name as the element name.
        ''' DataContractSerializer writes such members in alphabetical order and fills them through
        ''' these setters when it reads a reply.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gameDate() As Date
            Get
                Return Me.gameDateField
            End Get
            Set
                ' Date.Equals compares the stored and new values, so assigning the current date
                ' again raises nothing. Setting gameDate twice to the same value therefore fires
                ' one event, not two.
                If (Me.gameDateField.Equals(value) <> true) Then
                    Me.gameDateField = value
                    Me.RaisePropertyChanged("gameDate")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gameEndedInPhase() As Integer
            Get
                Return Me.gameEndedInPhaseField
            End Get
            Set
                ' Integer setters follow the same rule: going from 0 to 2 raises PropertyChanged,
                ' and a second assignment of 2 does not.
                If (Me.gameEndedInPhaseField.Equals(value) <> true) Then
                    Me.gameEndedInPhaseField = value
                    Me.RaisePropertyChanged("gameEndedInPhase")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gameEndedInPhaseSTR() As String
            Get
                Return Me.gameEndedInPhaseSTRField
            End Get
            Set
                ' String setters compare references, not text. A different string instance holding
                ' equal text still raises the event, while assigning the same instance, or Nothing
                ' when the field is already Nothing, does not.
                If (Object.ReferenceEquals(Me.gameEndedInPhaseSTRField, value) <> true) Then
                    Me.gameEndedInPhaseSTRField = value
                    Me.RaisePropertyChanged("gameEndedInPhaseSTR")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gameName() As String
            Get
                Return Me.gameNameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.gameNameField, value) <> true) Then
                    Me.gameNameField = value
                    Me.RaisePropertyChanged("gameName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gameStatus() As Integer
            Get
                Return Me.gameStatusField
            End Get
            Set
                ' gameStatus and gameStatusAsText are stored separately, and setting one never
                ' updates or notifies the other. A caller that changes one must set the other
                ' itself if the two are meant to agree.
                If (Me.gameStatusField.Equals(value) <> true) Then
                    Me.gameStatusField = value
                    Me.RaisePropertyChanged("gameStatus")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gameStatusAsText() As String
            Get
                Return Me.gameStatusAsTextField
            End Get
            Set
                If (Object.ReferenceEquals(Me.gameStatusAsTextField, value) <> true) Then
                    Me.gameStatusAsTextField = value
                    Me.RaisePropertyChanged("gameStatusAsText")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gameday() As Integer
            Get
                Return Me.gamedayField
            End Get
            Set
                If (Me.gamedayField.Equals(value) <> true) Then
                    Me.gamedayField = value
                    Me.RaisePropertyChanged("gameday")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gameid() As Integer
            Get
                Return Me.gameidField
            End Get
            Set
                If (Me.gameidField.Equals(value) <> true) Then
                    Me.gameidField = value
                    Me.RaisePropertyChanged("gameid")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalsA() As Integer
            Get
                Return Me.goalsAField
            End Get
            Set
                ' goalsA and goalsB change independently, so a score update that sets both raises
                ' two PropertyChanged events in the order the caller assigns them.
                If (Me.goalsAField.Equals(value) <> true) Then
                    Me.goalsAField = value
                    Me.RaisePropertyChanged("goalsA")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalsB() As Integer
            Get
                Return Me.goalsBField
            End Get
            Set
                If (Me.goalsBField.Equals(value) <> true) Then
                    Me.goalsBField = value
                    Me.RaisePropertyChanged("goalsB")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property lastOnlineScoringAction() As String
            Get
                Return Me.lastOnlineScoringActionField
            End Get
            Set
                ' Same reference comparison as the other strings: a new string built with
                ' identical text still counts as a change.
                If (Object.ReferenceEquals(Me.lastOnlineScoringActionField, value) <> true) Then
                    Me.lastOnlineScoringActionField = value
                    Me.RaisePropertyChanged("lastOnlineScoringAction")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property lastchange() As String
            Get
                Return Me.lastchangeField
            End Get
            Set
                If (Object.ReferenceEquals(Me.lastchangeField, value) <> true) Then
                    Me.lastchangeField = value
                    Me.RaisePropertyChanged("lastchange")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property liveTimeMMSS() As String
            Get
                Return Me.liveTimeMMSSField
            End Get
            Set
                If (Object.ReferenceEquals(Me.liveTimeMMSSField, value) <> true) Then
                    Me.liveTimeMMSSField = value
                    Me.RaisePropertyChanged("liveTimeMMSS")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property teamAid() As Integer
            Get
                Return Me.teamAidField
            End Get
            Set
                ' teamAid and teamBid are plain integers with no check against the name fields, so
                ' changing an id leaves the matching long and short names as they were.
                If (Me.teamAidField.Equals(value) <> true) Then
                    Me.teamAidField = value
                    Me.RaisePropertyChanged("teamAid")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property teamAseasonalLongName() As String
            Get
                Return Me.teamAseasonalLongNameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.teamAseasonalLongNameField, value) <> true) Then
                    Me.teamAseasonalLongNameField = value
                    Me.RaisePropertyChanged("teamAseasonalLongName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property teamAseasonalShortName() As String
            Get
                Return Me.teamAseasonalShortNameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.teamAseasonalShortNameField, value) <> true) Then
                    Me.teamAseasonalShortNameField = value
                    Me.RaisePropertyChanged("teamAseasonalShortName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property teamBid() As Integer
            Get
                Return Me.teamBidField
            End Get
            Set
                If (Me.teamBidField.Equals(value) <> true) Then
                    Me.teamBidField = value
                    Me.RaisePropertyChanged("teamBid")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property teamBseasonalLongName() As String
            Get
                Return Me.teamBseasonalLongNameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.teamBseasonalLongNameField, value) <> true) Then
                    Me.teamBseasonalLongNameField = value
                    Me.RaisePropertyChanged("teamBseasonalLongName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property teamBseasonalShortName() As String
            Get
                Return Me.teamBseasonalShortNameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.teamBseasonalShortNameField, value) <> true) Then
                    Me.teamBseasonalShortNameField = value
                    Me.RaisePropertyChanged("teamBseasonalShortName")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' If no handler is attached, RaiseEvent does nothing and throws no exception, so setters
        ''' work on an object nobody observes. This is also the case while the serializer fills a
        ''' fresh object, before any caller can subscribe.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Every setter calls this synchronously, on the thread that made the assignment, passing
        ''' its own property name. A binding that listens for a name reacts only to an exact match,
        ''' so the string in each setter must be kept equal to the property name.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Uses the same contract namespace as clsSingleGameQuick, so both types resolve against the
    ''' same service schema.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsAllTeams", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice"),  _
     System.SerializableAttribute()>  _
    Public Class clsAllTeams
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Stays Nothing if the reply holds no allTeams element. An empty array is a different
        ''' state from Nothing, so callers reading this array should handle both.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private allTeamsField() As clsSingleTeam
        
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
        ''' The getter returns the stored array itself. Changing its elements in place raises no
        ''' event, because only assigning a different array reference to allTeams counts as a
        ''' change.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property allTeams() As clsSingleTeam()
            Get
                Return Me.allTeamsField
            End Get
            Set
                ' Reference comparison here means assigning the same array again does nothing,
                ' while assigning a new array with identical contents raises PropertyChanged.
                If (Object.ReferenceEquals(Me.allTeamsField, value) <> true) Then
                    Me.allTeamsField = value
                    Me.RaisePropertyChanged("allTeams")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Separate copy of the helper in clsSingleGameQuick. It is Protected, so a subclass can
        ''' raise the event for its own members, and it notifies only handlers attached to this
        ''' instance.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
