' Holds one interval during which the puck stayed in a zone, for serialization as a data contract:
' start and end times in milliseconds, which side the home team played, the zone number and the
' zone it exited to. durationMS and displayedtype are computed from those fields, and their
' setters discard any assigned value. displayedtype formats the times through ms2mmss and turns
' the zone numbers into labels seen from the home team's side.
Imports System.Runtime.Serialization

<Serializable(), DataContract()>
Public Class clsPuckPosition

    <DataMember()> Public id As Integer
    <DataMember()> Public timeBeginMS As Integer
    <DataMember()> Public timeEndMS As Integer
    <DataMember()> Public homeTeamPlayedLeft As Boolean
    <DataMember()> Public zone As Integer
    <DataMember()> Public exitZone As Integer

    Public Sub New()

    End Sub

    Public Sub New(beginTimeMS As Integer, homeTeamIsLeft As Boolean, zoneNr As Integer)
        Me.timeBeginMS = beginTimeMS
        Me.homeTeamPlayedLeft = homeTeamIsLeft
        Me.zone = zoneNr
        ' An exitZone of -1 means no exit yet, so displayedtype adds no move text; the
        ' parameterless constructor leaves it at 0 instead.
        exitZone = -1
    End Sub

    <DataMember()> Public Property durationMS As Integer
        Get
            ' Clamps negative spans to 0, e.g. begin 5000 with end still 0 gives 0 rather than
            ' -5000.
            If timeEndMS - timeBeginMS >= 0 Then Return timeEndMS - timeBeginMS Else Return 0
        End Get
        Set(value As Integer)

        End Set
    End Property

    <DataMember()> Public Property displayedtype As String
        Get
            Dim LRleft As Boolean = True
            Dim LRstring, beginString, endString, durationString, zoneString As String
            Dim moveString As String
            beginString = ms2mmss(Me.timeBeginMS)

            ' An end time of 0 is treated as not yet ended.
            If Me.timeEndMS = 0 Then
                endString = "--:--"

            Else
                endString = ms2mmss(Me.timeEndMS)
            End If

            ' For an open interval, e.g. begin 65000 and end 0, the difference is negative, so the
            ' duration shows "--:--".
            If (timeEndMS - timeBeginMS) >= 0 Then
                durationString = ms2mmss(timeEndMS - timeBeginMS)
            Else
                durationString = "--:--"
            End If

            zoneString = ""
            moveString = ""
            ' With the home team on the left, zone 0 is home defence and zone 2 home offence; on
            ' the right the mapping is mirrored.
            Select Case Me.homeTeamPlayedLeft
                Case LRleft
                    LRstring = ">LEFT2right>"
                    If zone = 0 Then zoneString = "homeDEF"
                    If zone = 1 Then zoneString = "homeNEU"
                    If zone = 2 Then zoneString = "homeOFF"
                    If Me.exitZone = -1 Then moveString = ""
                    ' Only the listed zone and exit pairs produce move text; any other pair leaves
                    ' it empty.
                    If zone = 0 And exitZone = 1 Then moveString = ">NEUTRAL"
                    If zone = 0 And exitZone = 2 Then moveString = ">CLEARING"
                    If zone = 1 And exitZone = 2 Then moveString = ">ON ATTACK"
                    If zone = 1 And exitZone = 0 Then moveString = ">ON DEFENSE"

                Case Else
                    LRstring = "<RIGHT2left<"
                    If zone = 0 Then zoneString = "homeOFF"
                    If zone = 1 Then zoneString = "homeNEU"
                    If zone = 2 Then zoneString = "homeDEF"
                    If Me.exitZone = -1 Then moveString = ""
                    If zone = 2 And exitZone = 1 Then moveString = ">NEUTRAL"
                    If zone = 2 And exitZone = 0 Then moveString = ">CLEARING"
                    If zone = 1 And exitZone = 0 Then moveString = ">ON ATTACK"
                    If zone = 1 And exitZone = 2 Then moveString = ">ON DEFENSE"
            End Select
            ' E.g. begin 0, end 125999, home left, zone 1 to 2 gives "00:00 02:05 02:05
            ' >LEFT2right> homeNEU>ON ATTACK".
            Return beginString & " " & endString & " " & durationString & " " & LRstring & " " & zoneString & moveString
        End Get
        Set(value As String)

        End Set
    End Property

    Private Function ms2mmss(value As Integer) As String
        ' Drops the milliseconds, e.g. 125999 becomes 125, which gives 2 minutes and 5 seconds,
        ' "02:05"; minutes above 99 print unpadded.
        value = CInt(Math.Floor(value / 1000))
        Dim minutes As Integer = CInt(Math.Floor(value / 60))
        Dim seconds As Integer = value - minutes * 60
        Dim minString As String
        If minutes < 10 Then
            minString = "0" & minutes.ToString()
        Else
            minString = minutes.ToString()
        End If
        Dim secString As String
        If seconds < 10 Then
            secString = "0" & seconds.ToString()
        Else
            secString = seconds.ToString()
        End If
        Return minString & ":" & secString
    End Function
End Class
