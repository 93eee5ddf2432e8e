' Defines two data contract classes that carry one game's summary and a list of teams between this
' client and a service whose contract namespace is LOSwebservice. The serializer reads and writes
' each value through the DataMember properties, not the fields directly. Each property setter
' stores a value only when it differs from the current one, then raises PropertyChanged so bound
' views refresh only on real changes. Elements the contract does not declare are kept in
' ExtensionData, so they survive a read-then-write round trip. clsAllTeams only wraps an array of
' clsSingleTeam and follows the same setter pattern.
Option Strict On
Option Explicit On


Namespace talveno3
    
    ''' <summary>
    ''' The contract Name and Namespace must match what the service sends, or incoming elements will
    ''' not map to these members. Member names default to the property names, so renaming a property
    ''' changes its element name on the wire.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsSingleGameQuick", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice")>  _
    Public Class clsSingleGameQuick
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' This field is excluded from Serializable-style formatting. The data contract serializer
        ''' fills and emits it through IExtensibleDataObject to hold elements this contract does not
        ''' know about.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets Serializable-style formatters accept streams that lack this field.
        ''' When a value is absent, fields keep their type defaults: Date.MinValue for dates, 0 for
        ''' Integers and Nothing for Strings.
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
        ''' Hidden from property grids. Unlike the data properties, this setter has no change check
        ''' and raises no notification, since it exists only for round-tripping unknown data.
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
        ''' Because the attribute sits on the property, deserialization assigns through this setter.
        ''' Any handler attached before reading will therefore also see PropertyChanged events
        ''' during deserialization.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gameDate() As Date
            Get
                Return Me.gameDateField
            End Get
            Set
                ' Date.Equals compares tick counts and ignores Kind. A value with the same ticks
                ' but a different Kind is treated as unchanged, so the field keeps its old Kind
                ' and no event fires.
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
                ' Integer equality is by value. Setting 2 when the field already holds 2 does
                ' nothing, while setting 3 stores it and raises "gameEndedInPhase".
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
                ' Strings are compared by reference, not by content. A new string instance with
                ' identical text still counts as a change and raises the event, while assigning
                ' Nothing over Nothing raises none.
                If (Object.ReferenceEquals(Me.gameEndedInPhaseSTRField, value) <> true) Then
                    Me.gameEndedInPhaseSTRField = value
                    ' The literal must stay identical to the property name, because listeners
                    ' match on this text to decide which binding to refresh.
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
        
        ''' <summary>
        ''' This numeric status and gameStatusAsText are stored independently. Setting one does not
        ''' update the other, so callers must keep the two consistent themselves.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gameStatus() As Integer
            Get
                Return Me.gameStatusField
            End Get
            Set
                If (Me.gameStatusField.Equals(value) <> true) Then
                    Me.gameStatusField = value
                    Me.RaisePropertyChanged("gameStatus")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Same reference-comparison rule as the other String properties.
        ''' </summary>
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
        
        ''' <summary>
        ''' Plain integer with the value-equality change check. No range is enforced here, so 0 is
        ''' the value when the element is absent.
        ''' </summary>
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
        
        ''' <summary>
        ''' Carries the game's identifier as received. Nothing in this class prevents duplicates or
        ''' enforces uniqueness.
        ''' </summary>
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
        
        ''' <summary>
        ''' goalsA and goalsB are separate fields. Nothing here ties them to teamAid or teamBid
        ''' beyond the shared A and B suffix.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalsA() As Integer
            Get
                Return Me.goalsAField
            End Get
            Set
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
        
        ''' <summary>
        ''' Held as free text with no parsing. Its content is whatever the service supplies.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property lastOnlineScoringAction() As String
            Get
                Return Me.lastOnlineScoringActionField
            End Get
            Set
                If (Object.ReferenceEquals(Me.lastOnlineScoringActionField, value) <> true) Then
                    Me.lastOnlineScoringActionField = value
                    Me.RaisePropertyChanged("lastOnlineScoringAction")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Kept as a String rather than a Date, so no date conversion or culture handling happens
        ''' here. Any comparison of these values is textual.
        ''' </summary>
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
        
        ''' <summary>
        ''' Stored as text with no parsing or validation of the minutes and seconds layout. A
        ''' malformed value passes through unchanged.
        ''' </summary>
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
        
        ''' <summary>
        ''' Identifier of team A, stored with the same value-equality change check as the other
        ''' Integer members.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property teamAid() As Integer
            Get
                Return Me.teamAidField
            End Get
            Set
                If (Me.teamAidField.Equals(value) <> true) Then
                    Me.teamAidField = value
                    Me.RaisePropertyChanged("teamAid")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The long and short names are set independently, so one can change without the other.
        ''' </summary>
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
        
        ''' <summary>
        ''' Identifier of team B. It mirrors teamAid, and both default to 0 when the element is
        ''' missing.
        ''' </summary>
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
        
        ''' <summary>
        ''' Same reference-comparison setter as teamAseasonalLongName.
        ''' </summary>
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
        
        ''' <summary>
        ''' Last data member of this class, with the same store-then-notify order as the others.
        ''' </summary>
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
        ''' Handlers run synchronously on whatever thread executes the setter. A UI-bound listener
        ''' therefore sees the event on the thread that performed deserialization or assignment.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' RaiseEvent with no subscribers does nothing in Visual Basic, so no null check is needed.
        ''' Every setter calls this only after the field has been updated, so handlers reading the
        ''' property see the new value.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Container contract whose single member is the team array. It uses the same contract
    ''' namespace as clsSingleGameQuick.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsAllTeams", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice")>  _
    Public Class clsAllTeams
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds unrecognized elements for round-tripping, as in clsSingleGameQuick.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' The array stays Nothing when the element is absent from the message. Callers should
        ''' check for Nothing before iterating.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private allTeamsField() As WCFClient.talveno3.clsSingleTeam
        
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
        ''' The getter returns the stored array itself, so callers that modify its elements change
        ''' this object's contents directly.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property allTeams() As WCFClient.talveno3.clsSingleTeam()
            Get
                Return Me.allTeamsField
            End Get
            Set
                ' The comparison is by array reference. Replacing elements inside the existing
                ' array raises no event, and only assigning a different array instance, or
                ' Nothing, triggers a notification.
                If (Object.ReferenceEquals(Me.allTeamsField, value) <> true) Then
                    Me.allTeamsField = value
                    Me.RaisePropertyChanged("allTeams")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Identical helper to the one in clsSingleGameQuick, kept per class because the two types
        ''' share no base class.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Raised after the array reference has been replaced, so listeners read the new array
            ' when they query allTeams.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
