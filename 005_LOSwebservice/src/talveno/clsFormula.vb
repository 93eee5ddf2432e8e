' Converts game-clock text to seconds and back, and formats clock digits with colon separators. It
' also maps either a clock position or a status keyword to a period number or a phase label. The
' period number convention is 1 up to periodNum for regular periods, 11 and up for overtimes, 99
' for shootout, 100 for end of game, and 0 for pre-game or break. GetPeriodFromMMSS and
' GetGamePhaseFromMMSS repeat the same period computation, which rests on anytime2sec and
' returnNumbersOnly, so any change to one must be copied to the other.
Namespace talveno
Public Class clsFormula
    ''' <summary>
    ''' Strips everything but digits, then reads the last two digits as seconds and any digits
    ''' before them as minutes. For example, "12:34" becomes "1234", which gives 12*60+34 = 754, and
    ''' "5:07" gives 307. The seconds digits are not limited to 59, so "199" gives 60+99 = 159. A
    ''' string with no digits matches no branch and yields 0.
    ''' </summary>
    Public Shared Function anytime2sec(ByVal zeit As String) As Integer
        zeit = returnNumbersOnly(zeit)
        Dim minutes As Integer
        Dim seconds As Integer
        If zeit.Length = 1 Then
            seconds = Int(zeit)
        End If
        If zeit.Length = 2 Then
            seconds = Int(zeit)
        End If
        If zeit.Length = 3 Then
            minutes = Int(zeit.Substring(0, 1))
            seconds = Int(zeit.Substring(1, 2))
        End If
        If zeit.Length >= 4 Then
            minutes = Int(zeit.Substring(0, zeit.Length - 2))
            seconds = Int(zeit.Substring(zeit.Length - 2, 2))
        End If
        Return minutes * 60 + seconds
    End Function
    Public Shared Function returnNumbersOnly(ByVal sString As String) As String
        ' Nothing is treated as an empty string, so the result is "" instead of an error.
        If IsNothing(sString) Then
            sString = ""
        End If
        Dim numerals As String = ""
        Dim i As Integer
        For i = 0 To sString.Length - 1 Step 1
            'If numeric, retain value... else ignore it
            If sString.Substring(i, 1) Like "[0-9]" Then
                numerals += sString.Substring(i, 1)
            End If
        Next
        Return numerals
    End Function
    ''' <summary>
    ''' Does the reverse of anytime2sec for non-negative seconds. For example, 754 gives m=12 and
    ''' s=34, which yields "1234". Minutes above 99 simply add digits, so 6000 gives "10000".
    ''' </summary>
    Public Shared Function sec2mmss(ByVal sec As Integer) As String
        If sec < 0 Then Return "0000"
        Dim m As Integer = Math.Floor(sec / 60)
        Dim s As Integer = sec - (m * 60)
        Dim mStr As String, ssStr As String
        mStr = m.ToString("00")
        ssStr = s.ToString("00")
        Return mStr & ssStr
    End Function
    ''' <summary>
    ''' Puts a colon before the last two characters and pads short inputs to two-digit minutes. For
    ''' example, "5" gives "00:05", "507" gives "05:07" and "1234" gives "12:34". Nothing, empty and
    ''' whitespace-only input all return "".
    ''' </summary>
    Public Shared Function returnDottedNumbers(sString As String) As String
        Dim returnString As String = String.Empty
        If String.IsNullOrEmpty(sString) OrElse sString.Trim = "" Then sString = ""
        If sString.Length = 0 Then returnString = ""
        If sString.Length = 1 Then returnString = "00:0" & sString
        If sString.Length = 2 Then returnString = "00:" & sString
        If sString.Length = 3 Then returnString = "0" & sString.Substring(0, 1) & ":" & sString.Substring(1, 2)
        If sString.Length >= 4 Then returnString = sString.Substring(0, sString.Length - 2) & ":" & sString.Substring(sString.Length - 2, 2)
        Return returnString
    End Function
    Public Shared Function ReturnDottedNumbersWithSpace(sString As String) As String
        Dim returnString As String = String.Empty
        ' Only a single space counts as empty here, unlike the trimmed check in
        ' returnDottedNumbers.
        If sString = " " Then sString = ""
        If sString.Length = 0 Then returnString = ""
        If sString.Length = 1 Then returnString = "00 : 0" & sString
        If sString.Length = 2 Then returnString = "00 : " & sString
        If sString.Length = 3 Then returnString = "0" & sString.Substring(0, 1) & " : " & sString.Substring(1, 2)
        If sString.Length >= 4 Then returnString = sString.Substring(0, sString.Length - 2) & " : " & sString.Substring(sString.Length - 2, 2)
        ' Drops one leading zero after formatting. For example, "507" becomes "05 : 07" and then
        ' "5 : 07", and "5" ends as "0 : 05".
        If returnString.StartsWith("0") Then returnString = returnString.Substring(1, 6)
        Return returnString
    End Function
    Public Shared Function GetPeriodFromMMSS(ByVal time As String,
                            ByVal periodNum As Integer,
                            ByVal periodLengthSec As Integer,
                            ByVal ovtNum As Integer,
                            ByVal ovtLengthSec As Integer,
                            ByVal hasGWS As Boolean
                            ) As Integer
        ' A clock written with a colon such as "12:34" is not numeric, so it enters this Select.
        ' When it matches no keyword, it falls through and is parsed as a clock below.
        If IsNumeric(time) = False Then
            Select Case time
                Case "PRE-GAME", "WARM-UP" : Return 0
                Case "START-1" : Return 1
                Case "START-2" : Return 2
                Case "START-3" : Return 3
                Case "START-4" : Return 4
                Case "START-OVT", "START-OT" : Return 11
                Case "START-OT2" : Return 12
                Case "START-OT3" : Return 13
                Case "START-OT4" : Return 14
                Case "START-PS" : Return 99
                Case "END-1" : Return 1
                Case "END-2" : Return 2
                Case "END-3" : Return 3
                Case "END-4" : Return 4
                Case "END-OVT", "END-OT" : Return 11
                Case "END-OT2" : Return 12
                Case "END-OT3" : Return 13
                Case "END-OT4" : Return 14
                Case "END-GAME" : Return 100
                Case "BREAK" : Return 0
            End Select
        End If
        ' Starts at 1 and adds one for each regular period boundary already reached. For example,
        ' with periodNum=3, periodLengthSec=1200 and "45:00" (2700 s), the boundaries 1200 and
        ' 2400 are reached, which gives period 3.
        Dim period As Integer = 1
        Dim sec As Integer = anytime2sec(time)
        For i = 1 To periodNum
            If sec >= periodLengthSec * i Then
                period += 1
            End If
        Next
        ' With no overtime and no shootout, a time at or past the end of regulation is kept in the
        ' last period. For example, 3600 s would count as period 4 and is set back to 3.
        If (ovtNum = 0 And hasGWS = False) Then
            'if overtime didn't occur
            If period > periodNum Then
                'handle shortened games
                period = periodNum
            End If
        End If
        ' Once regulation is over, the period jumps to 11 and then rises by one per full overtime
        ' length elapsed. For example, with ovtLengthSec=300 and 450 s past regulation, it goes 11
        ' and then 12.
        If ovtNum > 0 Then
            'handle overtimes if time is in regular game
            If (sec - (periodNum * periodLengthSec)) >= 0 Then
                period = 11
            End If
            For o As Integer = 12 To 98
                If (sec - (periodNum * periodLengthSec)) >= ovtLengthSec * (o - 11) Then
                    period += 1
                End If
            Next
            ' Without a shootout, the count is capped at the last played overtime, 10+ovtNum.
            If hasGWS = False And period > 10 + ovtNum Then
                period = 10 + ovtNum
            End If
        End If
        ' A time at or past regulation plus all overtimes becomes shootout (99). With ovtNum=0,
        ' this happens right at the end of regulation.
        If ovtNum < 99 And hasGWS And sec >= ((periodNum * periodLengthSec) + (ovtNum * ovtLengthSec)) Then
            period = 99
        End If

        Return period
    End Function
    Public Shared Function GetGamePhaseFromMMSS(ByVal time As String,
                            ByVal periodNum As Integer,
                            ByVal periodLengthSec As Integer,
                            ByVal ovtNum As Integer,
                            ByVal ovtLengthSec As Integer,
                            ByVal hasGWS As Boolean
                            ) As String
        If IsNumeric(time) = False Then
            Select Case time
                Case "PRE-GAME", "WARM-UP" : Return "PRE-GAME"
                Case "START-1" : Return "PERIOD 1"
                Case "START-2" : Return "PERIOD 2"
                Case "START-3" : Return "PERIOD 3"
                Case "START-4" : Return "PERIOD 4"
                Case "START-OVT", "START-OT", "START-OT2", "START-OT3", "START-OT4" : Return "OVERTIME"
                Case "START-PS" : Return "SHOOTOUT"
                Case "END-1" : Return "INTERMISSION 1"
                Case "END-2" : Return "INTERMISSION 2"
                Case "END-3" : Return "INTERMISSION 3"
                Case "END-4" : Return "INTERMISSION 4"
                ' Without a shootout this returns "OVERTIME" whatever the number of overtimes.
                Case "END-OVT", "END-OT"
                    If hasGWS Then
                        Return "SHOOTOUT"
                    Else
                        Return "OVERTIME"
                    End If
                Case "END-OT2", "END-OT3", "END-OT4" : Return "OVERTIME"
                Case "END-GAME" : Return "END OF GAME"
                Case "BREAK" : Return "BREAK"
            End Select
        End If
        ' This is the same computation as in GetPeriodFromMMSS. See the comments there for the
        ' worked numbers.
        Dim period As Integer = 1
        Dim sec As Integer = anytime2sec(time)
        For i = 1 To periodNum
            If sec >= periodLengthSec * i Then
                period += 1
            End If
        Next
        If (ovtNum = 0 And hasGWS = False) Then
            'if overtime didn't occur
            If period > periodNum Then
                'handle shortened games
                period = periodNum
            End If
        End If
        If ovtNum > 0 Then
            'handle overtimes if time is in regular game
            If (sec - (periodNum * periodLengthSec)) >= 0 Then
                period = 11
            End If
            For o As Integer = 12 To 98
                If (sec - (periodNum * periodLengthSec)) >= ovtLengthSec * (o - 11) Then
                    period += 1
                End If
            Next
            If hasGWS = False And period > 10 + ovtNum Then
                period = 10 + ovtNum
            End If
        End If
        If ovtNum < 99 And hasGWS And sec >= ((periodNum * periodLengthSec) + (ovtNum * ovtLengthSec)) Then
            period = 99
        End If

        If period < 10 Then Return "PERIOD " & period.ToString
        If period > 10 And period < 99 And ovtNum > 0 Then Return "OVERTIME"
        If period = 99 Then Return "SHOOTOUT"
        ' Any other value, for example period 10, comes back as its digits through implicit
        ' conversion to String.
        Return period
    End Function
    ''' <summary>
    ''' Numbers 11 to 98 show as "OT" and 99 as "SO". Everything else, including 0 and 100, shows as
    ''' its digits.
    ''' </summary>
    Public Shared Function GetHumanReadablePeriod(period As Integer) As String
        If period > 10 And period <= 98 Then Return "OT"
        If period = 99 Then Return "SO"
        Return period.ToString
    End Function
    Public Shared Function leadingZero2stellig(ByVal zahl As Integer) As String
        ' Values under 10 get one leading zero, so 7 gives "07".
        If zahl < 10 Then
            Return "0" & zahl.ToString
        Else
            Return zahl.ToString
        End If
    End Function
    Public Shared Function returnIntOrX(ByVal str As String, ByVal x As Integer) As Integer
        ' CInt rounds numeric strings that have a fraction to the nearest even integer, so "2.5"
        ' gives 2. Any non-numeric text returns the fallback x.
        If IsNumeric(str) Then
            Return CInt(str)
        Else
            Return x
        End If
    End Function
    Public Shared Function prozent(ByVal wert As Double, ByVal maximum As Double) As Double
        ' A zero maximum gives 0 instead of a division result. Otherwise, 30 of 120 gives 25.
        If maximum = 0 Then
            Return 0
        Else
            Return (wert * 100) / maximum
        End If
    End Function
End Class
End Namespace
