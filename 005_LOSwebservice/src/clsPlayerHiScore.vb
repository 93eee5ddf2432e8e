''' <summary>
''' Carries one player's identity, team, jersey number, position and game statistics as a data
''' contract, so a data-contract serializer can send or receive it as one object. Both the
''' auto-properties and the public fields carry DataMember, so both are serialized. One constructor
''' parses a text id and sets the names; the parameterless one leaves every value at its default for
''' callers that fill fields one by one. Only savePercentage is derived: it is computed from
''' shotsAgainst and goalsAgainst each time it is read, so those two must be set before it is read
''' or serialized.
''' </summary>
<System.Runtime.Serialization.DataContract()>
Public Class clsPlayerHiScore
    <System.Runtime.Serialization.DataMember()>
    Public Property playerid As Integer
    <System.Runtime.Serialization.DataMember()>
    Public Property lastchange As String
    <System.Runtime.Serialization.DataMember()>
    Public Property lastName As String
    <System.Runtime.Serialization.DataMember()>
    Public Property firstName As String
    <System.Runtime.Serialization.DataMember()>
    Public Property weight As Integer
    <System.Runtime.Serialization.DataMember()>
    Public Property height As Integer
    <System.Runtime.Serialization.DataMember()>
    Public Property plusMinus As Integer
    <System.Runtime.Serialization.DataMember()>
    Public Property shotsOnGoal As Integer
    <System.Runtime.Serialization.DataMember()>
    Public Property playingTime As Integer
    <System.Runtime.Serialization.DataMember()>
    Public Property shotsAgainst As Integer
    <System.Runtime.Serialization.DataMember()>
    Public Property goalsAgainst As Integer
    <System.Runtime.Serialization.DataMember()>
    Public Property gamesPlayed As Integer
    <System.Runtime.Serialization.DataMember()>
    Public Property penaltyMinutes As Integer
    <System.Runtime.Serialization.DataMember()>
    Public Property gamesWon As Integer
    <System.Runtime.Serialization.DataMember()>
    Public Property gamesTied As Integer
    <System.Runtime.Serialization.DataMember()>
    Public Property gamesLost As Integer
    <System.Runtime.Serialization.DataMember()>
    Public Property goalsScored As Integer
    <System.Runtime.Serialization.DataMember()>
    Public Property points As Integer
    <System.Runtime.Serialization.DataMember()>
    Public Property assists As Integer
    <System.Runtime.Serialization.DataMember()>
    Public Property playedAsGK As Integer
    <System.Runtime.Serialization.DataMember()>
    Public Property playedAsPrimaryGK As Integer
    <System.Runtime.Serialization.DataMember()>
    Public Property votingFirstStar As Integer
    <System.Runtime.Serialization.DataMember()>
    Public Property votingSecondStar As Integer
    <System.Runtime.Serialization.DataMember()>
    Public Property votingThirdStar As Integer
    <System.Runtime.Serialization.DataMember()>
    Public Property goalAgainstAverage As Double
    <System.Runtime.Serialization.DataMember()>
    Public goalsScoredOnPowerPlay As Integer
    <System.Runtime.Serialization.DataMember()>
    Public goalsScoredWhileShortHanded As Integer
    <System.Runtime.Serialization.DataMember()>
    Public penaltiesMINOR As Integer
    <System.Runtime.Serialization.DataMember()>
    Public penaltiesMAJOR As Integer
    <System.Runtime.Serialization.DataMember()>
    Public penaltiesMISC As Integer
    <System.Runtime.Serialization.DataMember()>
    Public penaltiesGAMI As Integer
    <System.Runtime.Serialization.DataMember()>
    Public penaltiesMATCH As Integer
    <System.Runtime.Serialization.DataMember()>
    Public teamShortname As String
    <System.Runtime.Serialization.DataMember()>
    Public jerseynr As String
    <System.Runtime.Serialization.DataMember()>
    Public positionAsSTR As String

    '***************************************************************************************************
    Sub New(ByVal id As String, ByVal lastnameValue As String, ByVal firstnameValue As String)
        ' CInt throws if id is not numeric, and rounds a fractional id to the nearest integer.
        playerid = CInt(id)
        lastName = lastnameValue
        firstName = firstnameValue
    End Sub
    '***************************************************************************************************
    Sub New()

    End Sub
    '***************************************************************************************************
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property savePercentage() As Double
        Get
            ' Recomputed from shots and goals against on every read. The setter exists so the
            ' serializer accepts this as a data member, and an incoming value is discarded.
            ' With no shots, the division below would yield infinity or NaN, so zero is returned
            ' instead.
            If shotsAgainst = 0 Then
                Return 0
            Else
                ' The / operator divides as floating point, so fractions are kept: 3 goals on 30
                ' shots gives 3 * 100 / 30 = 10, so 90; 2 goals on 30 shots gives about 93.33.
                Return 100 - (goalsAgainst * 100 / shotsAgainst)
            End If
        End Get
        Set(value As Double)
            'empty
        End Set
    End Property
End Class
