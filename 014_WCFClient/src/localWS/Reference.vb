' Defines two data contracts in the localWS namespace that a WCF client uses to receive results
' from the LOSwebservice contract namespace: one holding the quick facts of a single game, and one
' wrapping an array of clsSingleTeam. The DataContractSerializer reads and writes each value
' through its DataMember property, so setters also run while a reply is being deserialized. Each
' setter stores a value only if it differs from the current one, then reports the change through
' PropertyChanged so bound views can refresh. Members the contract does not know are kept in
' ExtensionData so that a received object can be sent back without losing them.
Option Strict On
Option Explicit On

Imports System
Imports System.Diagnostics
Imports System.Xml.Serialization
Imports System.Runtime.Serialization
Imports System.ComponentModel

Namespace localWS
    
    ''' <summary>
    ''' Wire name and namespace come from the DataContract attribute, not from the class name, so
    ''' renaming the class leaves the contract intact, but changing either string breaks matching
    ''' with the service. Every property is a DataMember without a Name, so its property name is
    ''' also its element name on the wire.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsSingleGameQuick", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice"),  _
     System.SerializableAttribute()>  _
    Public Class clsSingleGameQuick
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds elements received for this contract that match no DataMember, so they can be
        ''' written back on a later round trip. It is NonSerialized, so the Serializable runtime
        ''' path skips it and only the data-contract path carries it.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets the Serializable path accept older payloads that lack this field; the
        ''' field then keeps its default. Dates default to Date.MinValue, integers to 0 and strings
        ''' to Nothing. The same holds for every field below.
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
        ''' Raised by RaisePropertyChanged with the changed property's name. When no handler is
        ''' attached, VB's RaiseEvent does nothing, so deserialization needs no subscribers.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Unlike the DataMember properties, this setter raises no PropertyChanged, because unknown
        ''' data is not meant for binding.
        ''' </summary>
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The DataContractSerializer writes members without an Order in ordinal name order. Adding
        ''' or renaming a property can therefore change the element order that the service expects.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gameDate() As Date
            Get
                Return Me.gameDateField
            End Get
            Set
                ' DateTime.Equals compares ticks only. A value with the same ticks but a different
                ' Kind counts as equal, so it is neither stored nor announced.
                If (Me.gameDateField.Equals(value)=false) Then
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
                ' Integer properties compare by value, so setting 3 over an existing 3 raises
                ' nothing. Setting 3 over the default 0 raises one event for this property.
                If (Me.gameEndedInPhaseField.Equals(value)=false) Then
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
                ' Strings compare by reference here, not by content. A new string with the same
                ' text as the old one is still stored and still raises PropertyChanged. Assigning
                ' Nothing over a non-null string also raises it.
                If (Object.ReferenceEquals(Me.gameEndedInPhaseSTRField, value)=false) Then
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
                If (Object.ReferenceEquals(Me.gameNameField, value)=false) Then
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
                ' gameStatus and gameStatusAsText are separate members with separate setters.
                ' Nothing here keeps the number and the text in step, so whichever arrives from
                ' the service is stored as-is.
                If (Me.gameStatusField.Equals(value)=false) Then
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
                If (Object.ReferenceEquals(Me.gameStatusAsTextField, value)=false) Then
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
                ' Each setter passes its own name as a string literal. If a property is renamed,
                ' the literal must change with it, or bound views will listen for a name that is
                ' never raised.
                If (Me.gamedayField.Equals(value)=false) Then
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
                If (Me.gameidField.Equals(value)=false) Then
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
                ' goalsA and goalsB change independently. A score update that sets both raises two
                ' events, in the order the setters are called.
                If (Me.goalsAField.Equals(value)=false) Then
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
                If (Me.goalsBField.Equals(value)=false) Then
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
                ' During deserialization this and every other setter runs once per member present
                ' in the payload. Listeners attached before deserialization would therefore see
                ' one event per changed value.
                If (Object.ReferenceEquals(Me.lastOnlineScoringActionField, value)=false) Then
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
                If (Object.ReferenceEquals(Me.lastchangeField, value)=false) Then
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
                ' The value is stored as a plain string. Nothing in this setter checks its form.
                If (Object.ReferenceEquals(Me.liveTimeMMSSField, value)=false) Then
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
                If (Me.teamAidField.Equals(value)=false) Then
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
                ' Team A's two name properties are independent of teamAid. Changing the id updates
                ' neither name, and changing a name leaves the id alone.
                If (Object.ReferenceEquals(Me.teamAseasonalLongNameField, value)=false) Then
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
                If (Object.ReferenceEquals(Me.teamAseasonalShortNameField, value)=false) Then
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
                ' Same value-compare rule as teamAid. Setting equal ids on both teams is not
                ' rejected here.
                If (Me.teamBidField.Equals(value)=false) Then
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
                If (Object.ReferenceEquals(Me.teamBseasonalLongNameField, value)=false) Then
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
                If (Object.ReferenceEquals(Me.teamBseasonalShortNameField, value)=false) Then
                    Me.teamBseasonalShortNameField = value
                    Me.RaisePropertyChanged("teamBseasonalShortName")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Protected so that derived classes can announce their own members through the same event.
        ''' It builds a new PropertyChangedEventArgs for each call and passes Me as the sender.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' A wrapper contract with a single array member, following the same attribute, extension-data
    ''' and change-notification pattern as clsSingleGameQuick.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsAllTeams", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice"),  _
     System.SerializableAttribute()>  _
    Public Class clsAllTeams
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Carries unknown members of the wrapper only. Unknown members inside each array element
        ''' are kept by that element's own type.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Nothing when the payload has no allTeams element. An empty array is a different state
        ''' from Nothing, and callers should check for both before indexing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private allTeamsField() As clsSingleTeam
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The getter returns the stored array itself, so a caller who writes into its elements
        ''' changes this object's contents without any event.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property allTeams() As clsSingleTeam()
            Get
                Return Me.allTeamsField
            End Get
            Set
                ' Arrays compare by reference. Assigning a new array with equal contents raises
                ' PropertyChanged, while changing elements inside the current array raises
                ' nothing. Setting Nothing over an existing array raises one event.
                If (Object.ReferenceEquals(Me.allTeamsField, value)=false) Then
                    Me.allTeamsField = value
                    Me.RaisePropertyChanged("allTeams")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Identical to the helper in clsSingleGameQuick. Each class raises only its own
        ''' PropertyChanged event, so changes inside an array element do not surface here.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
