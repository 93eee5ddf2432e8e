' Shared helpers that turn game clock text into seconds and back into display strings, and map an
' elapsed time or a status label to a period code. anytime2sec uses returnNumbersOnly to strip
' separators, and GetPeriodFromMMSS uses anytime2sec, so clock input is read as digits with the
' last two as seconds. Period codes run from 1 to periodNum for regulation, from 11 up for
' overtimes, 99 for the shootout and 100 for game end.
Namespace talveno
Public Class clsFormula

    ''' <summary>
    ''' The last two digits are seconds and any digits before them are minutes, so "12:34" becomes
    ''' "1234" and then 12*60+34 = 754. The input "90" gives 90, and text with no digits gives 0.
    ''' </summary>
    Public Shared Function anytime2sec(ByVal zeit As String) As Integer

        zeit = returnNumbersOnly(zeit)
        Dim min As String = 0
        Dim sek As String = 0
        Dim min1 As Integer
        Dim sek1 As Integer

        If zeit.Length = 1 Then
            sek1 = Int(zeit)
        End If

        If zeit.Length = 2 Then
            sek1 = Int(zeit)
        End If

        If zeit.Length = 3 Then
            min1 = Int(zeit.Substring(0, 1))
            sek1 = Int(zeit.Substring(1, 2))
        End If

        If Not zeit.Length < 4 Then
            min1 = Int(zeit.Substring(0, zeit.Length - 2))
            sek1 = Int(zeit.Substring(zeit.Length - 2, 2))
        End If

        Return min1 * 60 + sek1


    End Function

    ''' <summary>
    ''' Keeps only the characters 0 to 9, in order, so "-1:05" gives "105", and Nothing counts as
    ''' empty.
    ''' </summary>
    Public Shared Function returnNumbersOnly(ByVal sString As String) As String
        If IsNothing(sString) Then
            sString = ""
        End If
        Dim sReturnString As String = ""
        For index As Integer = 0 To sString.Length - 1
            If sString.Substring(index, 1) Like "[0-9]" Then
                sReturnString += sString.Substring(index, 1)
            End If
        Next

        Return sReturnString
    End Function

    ''' <summary>
    ''' An input of 754 gives "1234". Minutes are padded to two digits but not capped, so 6000 gives
    ''' "10000", and negative input gives "0000".
    ''' </summary>
    Public Shared Function sec2mmss(ByVal sec As Integer) As String

        If sec < 0 Then Return "0000"

        Dim min1 As Integer = Math.Floor(sec / 60)
        Dim sec1 As Integer = sec - (min1 * 60)


        Return min1.ToString("00") & sec1.ToString("00")
    End Function

    ''' <summary>
    ''' Puts a colon before the last two digits and pads to mm:ss, so "5" gives "00:05" and "123"
    ''' gives "01:23". A lone space yields an empty string.
    ''' </summary>
    Public Shared Function returnDottedNumbers(ByVal sString As String) As String

        Dim rueckgabeString As String = String.Empty

        If sString = " " Then sString = ""
        If sString.Length = 0 Then rueckgabeString = ""
        If sString.Length = 1 Then rueckgabeString = "00:0" & sString
        If sString.Length = 2 Then rueckgabeString = "00:" & sString
        If sString.Length = 3 Then rueckgabeString = "0" & sString.Substring(0, 1) & ":" & sString.Substring(1, 2)
        If Not sString.Length < 4 Then rueckgabeString = sString.Substring(0, sString.Length - 2) & ":" & sString.Substring(sString.Length - 2, 2)

        Return rueckgabeString
    End Function

    Public Shared Function ReturnDottedNumbersWithSpace(ByVal sString As String) As String

        Dim rueckgabeString As String = String.Empty

        If sString = " " Then sString = ""
        If sString.Length = 0 Then rueckgabeString = ""
        If sString.Length = 1 Then rueckgabeString = "00 : 0" & sString
        If sString.Length = 2 Then rueckgabeString = "00 : " & sString
        If sString.Length = 3 Then rueckgabeString = "0" & sString.Substring(0, 1) & " : " & sString.Substring(1, 2)
        If Not sString.Length < 4 Then rueckgabeString = sString.Substring(0, sString.Length - 2) & " : " & sString.Substring(sString.Length - 2, 2)
        ' One to three input digits give seven characters with a leading zero, and taking six
        ' characters from index 1 drops just that zero, so "01 : 23" becomes "1 : 23".
        If rueckgabeString.StartsWith("0") Then rueckgabeString = rueckgabeString.Substring(1, 6)
        Return rueckgabeString
    End Function

    Public Shared Function GetPeriodFromMMSS(ByVal time As String, ByVal periodNum As Integer, ByVal periodLengthSec As Integer, ByVal ovtNum As Integer, ByVal ovtLengthSec As Integer, ByVal hasGWS As Boolean) As Integer
        Dim period As Integer
        Dim secs As Integer

        ' Other non-numeric text, such as "12:34", matches no label, falls through and is parsed
        ' as a time.
        If Not IsNumeric(time) Then
            Select Case time
                Case "PRE-GAME"
                    Return 0
                Case "WARM-UP"
                    Return 0
                Case "START-1"
                    Return 1
                Case "START-2"
                    Return 2
                Case "START-3"
                    Return 3
                Case "START-4"
                    Return 4
                Case "START-OVT", "START-OT"
                    Return 11
                Case "START-OT2"
                    Return 12
                Case "START-OT3"
                    Return 13
                Case "START-OT4"
                    Return 14
                Case "START-PS"
                    Return 99
                Case "END-1"
                    Return 1
                Case "END-2"
                    Return 2
                Case "END-3"
                    Return 3
                Case "END-4"
                    Return 4
                Case "END-OVT", "END-OT"
                    Return 11
                Case "END-OT2"
                    Return 12
                Case "END-OT3"
                    Return 13
                Case "END-OT4"
                    Return 14
                Case "END-GAME"
                    Return 100
                Case "BREAK"
                    Return 0
            End Select
        End If

        ' The period goes up by one for each regulation boundary reached. With 3 periods of 1200
        ' seconds, "40:00" is 2400 seconds, which passes 1200 and 2400 and gives 3.
        period = 1
        secs = clsFormula.anytime2sec(time)

        For i As Integer = 1 To periodNum
            If secs >= periodLengthSec * i Then period += 1
        Next

        ' Without overtime or a shootout, times past regulation stay in the last period.
        If ovtNum = 0 And hasGWS = False Then
            If period > periodNum Then
                period = periodNum
            End If
        End If

        ' From the end of regulation the code is 11, plus one for each full overtime length beyond
        ' it, so with 300-second overtimes 3900 seconds gives 12. Without a shootout it is capped
        ' at 10 + ovtNum.
        If ovtNum > 0 Then
            If secs - (periodNum * periodLengthSec) >= 0 Then period = 11
            For i As Integer = 12 To 98

                If secs - (periodNum * periodLengthSec) >= ovtLengthSec * (i - 11) Then period += 1
            Next

            If hasGWS = False And period > (10 + ovtNum) Then period = 10 + ovtNum
        End If

        ' Reaching regulation plus every overtime means shootout, for example 3600 + 300 = 3900
        ' seconds with one overtime.
        If ovtNum < 99 And hasGWS = True Then
            If secs >= (periodNum * periodLengthSec) + (ovtNum * ovtLengthSec) Then period = 99
        End If

        Return period
    End Function

    ''' <summary>
    ''' Perioden ab 11 werden in OT umgewandelt, 99 in SO
    ''' </summary>
    ''' <param name="period">Periodennummer</param>
    ''' <returns>String</returns>
    ''' <remarks></remarks>
    Public Shared Function GetHumanReadablePeriod(ByVal period As Integer) As String
        ' The codes 0 and 100 and the regulation periods are shown as their digits.
        If period > 10 And period <= 98 Then
            Return "OT"
        ElseIf period = 99 Then
            Return "SO"
        Else
            Return period.ToString
        End If

    End Function

    ''' <summary>
    ''' Gibt die Zahl 2-stellig zurueck 
    ''' </summary>
    ''' <param name="zahl">zu veraendernde Zahl</param>
    ''' <returns>2-stellige Zahl als String (Bsp: 5 -> "05")</returns>
    ''' <remarks></remarks>
    Public Shared Function leadingZero2stellig(ByVal zahl As Integer) As String
        ' Values of 10 or more keep all their digits, so 123 stays "123".
        If zahl < 10 Then
            Return "0" & zahl.ToString
        Else
            Return zahl.ToString
        End If
    End Function

    ''' <summary>
    ''' CInt rounds halves to the even neighbour, so "2.5" gives 2.
    ''' </summary>
    Public Shared Function returnIntOrX(ByVal str As String, ByVal x As Integer) As Integer
        If IsNumeric(str) Then
            Return CInt(str)
        Else
            Return x
        End If
    End Function

    ''' <summary>
    ''' For example, 25 of 200 gives 12.5, and a zero maximum returns 0 instead of dividing.
    ''' </summary>
    Public Shared Function prozent(ByVal wert As Double, ByVal maximum As Double) As Double
        If maximum = 0 Then
            Return 0
        Else
            Return (wert * 100) / maximum
        End If
    End Function

End Class
End Namespace
