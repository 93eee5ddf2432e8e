''' <summary>
''' Dialog form that closes on any mouse click on its surface, and whose link handlers pass
''' addresses to the shell so the default browser or mail client opens them.
''' </summary>
Public NotInheritable Class About

    Private Sub LinkLabel4_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Try

            ' Any failure to launch the address, such as no registered handler, is swallowed and
            ' the form stays open.
            System.Diagnostics.Process.Start("http://www.talveno.example")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub LinkLabel3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Try

            System.Diagnostics.Process.Start("mailto:office@talveno.example")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub About_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub About_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseClick
        Me.Close()
    End Sub

End Class
