''' <summary>
''' Lets the user edit the game ruleset held in the shared Session.Current.Settings object. A caller
''' can preselect the shot count with SetGwsShots before showing the form. OK copies the radio
''' choice and numeric inputs into the settings and closes, while Cancel closes without writing.
''' </summary>
Public Class GameRulesetForm


    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Dim selectedGwsShots As Integer = 0
        ' Each control in GroupBox3 is cast to RadioButton and its Tag parsed as an integer, so
        ' the group must hold only radio buttons with numeric tags. If none is checked, 0 is
        ' stored.
        For Each c As Control In GroupBox3.Controls
            Dim rbtn As RadioButton = CType(c, RadioButton)
            If rbtn.Checked Then selectedGwsShots = Convert.ToInt32(rbtn.Tag.ToString())
        Next
        Session.Current.Settings.GWS_SHOTS = selectedGwsShots
        Session.Current.Settings.PERIOD_NUM = CInt(numPeriodNum.Value)
        Session.Current.Settings.PERIOD_LENGTH = CInt(numPeriodLength.Value)
        Session.Current.Settings.PERIOD_LENGTH_ADDSEC = 0
        ' A length of 0 clears overtime; a positive length gives OVT_NUM 2 when unlimited is
        ' checked, otherwise 1.
        If numOTLength.Value = 0 Then
            Session.Current.Settings.OVT_NUM = 0
            Session.Current.Settings.OVT_LENGTH = 0
        ElseIf numOTLength.Value > 0 Then
            If cbxHasUnlimitedOT.Checked Then
                Session.Current.Settings.OVT_LENGTH = CInt(numOTLength.Value)
                Session.Current.Settings.OVT_NUM = 2
            Else
                Session.Current.Settings.OVT_LENGTH = CInt(numOTLength.Value)
                Session.Current.Settings.OVT_NUM = 1
            End If
        End If
        Session.Current.Settings.SETT_MINOR_MINUTES = CInt(numMinor.Value)
        Session.Current.Settings.SETT_MAJOR_MINUTES = CInt(numMajor.Value)
        Me.Close()
    End Sub

    Public Sub SetGwsShots(shots As Integer)
        For Each c As Control In GroupBox3.Controls
            Dim rbtn As RadioButton = CType(c, RadioButton)
            ' Only buttons whose Tag equals shots end up checked; if none matches, every button is
            ' cleared.
            If Convert.ToInt32(rbtn.Tag.ToString()) = shots Then
                rbtn.Checked = True
            Else
                rbtn.Checked = False
            End If
        Next
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
