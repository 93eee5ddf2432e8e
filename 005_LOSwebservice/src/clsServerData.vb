' Defines the team records a web service returns, plus two small holder classes. clsSingleTeam
' carries a team's identity, contact and address details, and its standings figures as
' serializable data members. Its CompareTo lets a list of teams be sorted into table order with
' List.Sort, so the best team comes first. clsSingleTeamFeverValues pairs a team id with a list of
' integers. clsTransferData is a plain set of numbered string and integer slots with no contract
' attributes.
Imports System.Runtime.Serialization

''' <summary>
''' Only members marked DataMember are serialized. The ordering below reads Points, goalsScored and
''' goalsReceived only, so goalDifference, bonusPoints and the modifiers do not affect sort order.
''' </summary>
<DataContract()>
Public Class clsSingleTeam
    Implements IComparable(Of clsSingleTeam)

    <DataMember()>
    Public Property teamid As Integer
    <DataMember()>
    Public Property teamSeasonalId As Integer
    <DataMember()>
    Public Property lastchange As String
    <DataMember()>
    Public Property globalLongName As String
    <DataMember()>
    Public Property globalShortName As String
    <DataMember()>
    Public Property seasonalLongName As String
    <DataMember()>
    Public Property seasonalShortName As String
    <DataMember()>
    Public Property phoneNumber As String
    <DataMember()>
    Public Property emailAddress As String
    <DataMember()>
    Public Property overallStatus As String
    <DataMember()>
    Public Property homepageURL As String
    <DataMember()>
    Public Property clubID As Integer
    <DataMember()>
    Public Property clubName As String
    <DataMember()>
    Public Property allianceID As Integer
    <DataMember()>
    Public Property teamAccessCode As String
    <DataMember()>
    Public Property jerseyColorString As String
    <DataMember()>
    Public Property addressZipcode As String
    <DataMember()>
    Public Property addressCity As String
    <DataMember()>
    Public Property addressStreet As String
    <DataMember()>
    Public Property addressNationID As Integer
    <DataMember()>
    Public Property attributeGrpID As Integer
    <DataMember()>
    Public Property seasonalNationID As Integer
    <DataMember()>
    Public Property seasonalNationOlympic As String
    <DataMember()>
    Public Property addressNationOlympic As String
    <DataMember()>
    Public Property gamesPlayed As Integer
    <DataMember()>
    Public Property gamesWon As Integer
    <DataMember()>
    Public Property gamesTied As Integer
    <DataMember()>
    Public Property gamesLost As Integer
    <DataMember()>
    Public Property gamesWonInOvertime As Integer
    <DataMember()>
    Public Property gamesLostInOvertime As Integer
    <DataMember()>
    Public Property gamesWonInGWS As Integer
    <DataMember()>
    Public Property gamesLostInGWS As Integer
    <DataMember()>
    Public Property goalsScored As Integer
    <DataMember()>
    Public Property goalsReceived As Integer
    <DataMember()>
    Public Property goalDifference As Integer
    <DataMember()>
    Public Property Points As Integer
    <DataMember()>
    Public Property bonusPoints As Integer
    <DataMember()>
    Public Property pointsModifier As Double
    <DataMember()>
    Public Property goalsScoredModifier As Integer
    <DataMember()>
    Public Property goalsReceivedModifier As Integer
    <DataMember()>
    Public Property tableRank As Integer
    <DataMember()>
    Public Property tableRankImprovement As Integer
    <DataMember()>
    Public Property powerplaySuccess As Integer
    <DataMember()>
    Public Property powerplayOpp As Integer
    <DataMember()>
    Public Property penaltykillSuccess As Integer
    <DataMember()>
    Public Property penaltykillOpp As Integer

    ''' <summary>
    ''' Orders teams descending rather than ascending: a negative result puts Me first. For example,
    ''' Me with 10 points against other with 8 gives result 2, which returns -1, so Me sorts ahead.
    ''' other must not be Nothing, since its members are read directly.
    ''' </summary>
    Public Function CompareTo(ByVal other As clsSingleTeam) As Integer Implements IComparable(Of clsSingleTeam).CompareTo
        Dim result As Integer = Me.Points - other.Points
        If result > 0 Then
            Return -1
        ElseIf result < 0 Then
            Return 1
        ElseIf result = 0 Then
            ' On equal points, the goal difference is recomputed from scored minus received rather
            ' than read from goalDifference. For example, 7:3 (difference 4) against 6:4
            ' (difference 2) returns -1.
            result = (goalsScored - goalsReceived) - (other.goalsScored - other.goalsReceived)
            If result > 0 Then
                Return -1
            ElseIf result < 0 Then
                Return 1
            ElseIf result = 0 Then
                ' On equal difference, more goals scored ranks higher. For example, 5:3 against
                ' 6:4 returns 1, so the 6:4 team comes first. Equal in all three criteria returns
                ' 0, and List.Sort does not keep such teams in their original order.
                result = goalsScored - other.goalsScored
                If result > 0 Then
                    Return -1
                ElseIf result < 0 Then
                    Return 1
                ElseIf result = 0 Then
                    Return 0
                End If
            End If
        End If
        Return 0
    End Function
End Class

<DataContract()>
Public Class clsSingleTeamFeverValues

    <DataMember()>
    Public Property teamid As Integer

    ''' <summary>
    ''' One list of values per team, matched to its team by teamid.
    ''' </summary>
    <DataMember()>
    Public Property feverValues As List(Of Integer)

End Class

''' <summary>
''' Fields are public variables rather than properties. What each numbered slot means is left to the
''' code that fills it.
''' </summary>
Public Class clsTransferData
    Public id As Integer
    Public str1 As String
    Public str2 As String
    Public str3 As String
    Public str4 As String
    Public str5 As String
    Public int1 As Integer
    Public int2 As Integer
    Public int3 As Integer
    Public int4 As Integer
    Public int5 As Integer
End Class
