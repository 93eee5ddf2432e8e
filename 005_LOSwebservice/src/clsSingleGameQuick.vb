Option Explicit On
Option Strict On

Imports System.Runtime.Serialization

''' <summary>
''' Member names on the wire are the property names, since no Name is set, so renaming a property
''' breaks existing clients. With no Order given, members are serialized alphabetically, not in
''' declaration order. No member is marked IsRequired, so a missing element leaves its default after
''' deserialization: 0 for the Integer fields, Nothing for the strings and DateTime.MinValue for
''' gameDate. A goalsA of 0 therefore cannot be told apart from an absent value.
''' </summary>
<DataContract()> Public Class clsSingleGameQuick
    ''' <summary>
    ''' The Unique Identification Number of the Game
    ''' </summary>
    <DataMember()> Public Property gameid As Integer
    ''' <summary>
    ''' Timestamp of last change
    ''' </summary>
    <DataMember()> Public Property lastchange As String
    ''' <summary>
    ''' The Unique Identification Number of TeamA
    ''' </summary>
    <DataMember()> Public Property teamAid As Integer
    ''' <summary>
    ''' The Unique Identification Number of TeamB
    ''' </summary>
    <DataMember()> Public Property teamBid As Integer
    ''' <summary>
    ''' The Longname of TeamA, for the current Season
    ''' </summary>
    <DataMember()> Public Property teamAseasonalLongName As String
    ''' <summary>
    ''' The Longname of TeamB, for the current Season
    ''' </summary>
    <DataMember()> Public Property teamBseasonalLongName As String
    ''' <summary>
    ''' The Shortname of TeamA, for the current Season
    ''' </summary>
    <DataMember()> Public Property teamAseasonalShortName As String
    ''' <summary>
    ''' The Shortname of TeamB, for the current Season
    ''' </summary>
    <DataMember()> Public Property teamBseasonalShortName As String
    ''' <summary>
    ''' The name of the Game, full path.
    ''' </summary>
    <DataMember()> Public Property gameName As String
    ''' <summary>
    ''' The Goals of TeamA
    ''' </summary>
    <DataMember()> Public Property goalsA As Integer
    ''' <summary>
    ''' The Goals of TeamB
    ''' </summary>
    <DataMember()> Public Property goalsB As Integer
    ''' <summary>
    ''' The Status of the Game as Integer Value. Please check the Status Type "gameStatus" with the Method getGameStatuses
    ''' </summary>
    <DataMember()> Public Property gameStatus As Integer
    ''' <summary>
    ''' The Status of the Game as Text Value
    ''' </summary>
    <DataMember()> Public Property gameStatusAsText As String
    ''' <summary>
    ''' The current Play Time. Depending on the Game Status, the connection must be done.
    ''' </summary>
    <DataMember()> Public Property liveTimeMMSS As String
    ''' <summary>
    ''' The last Action which were done in the Game
    ''' </summary>
    <DataMember()> Public Property lastOnlineScoringAction As String
    ''' <summary>
    ''' The Date of the Game
    ''' </summary>
    <DataMember()> Public Property gameDate As DateTime
    ''' <summary>
    ''' The Phase in which the Game has ended
    ''' </summary>
    <DataMember()> Public Property gameEndedInPhase As Integer
    ''' <summary>
    ''' The Phase in which the Game has ended as Text
    ''' </summary>
    <DataMember()> Public Property gameEndedInPhaseSTR As String
    ''' <summary>
    ''' The current Gameday, depending on the Phase and the Count of Phases.
    ''' </summary>
    <DataMember()> Public Property gameday As Integer
End Class
