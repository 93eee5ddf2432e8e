Option Explicit On

Imports System.IO
Imports System.Text.RegularExpressions

''' <summary>
''' Window that shows a rendered print template (game report, pre-game form, line-up, shootout
''' form) in a WebBrowser, as the announcer tab does, and prints it or saves it as an HTML file.
''' Mono has no browser engine for the WebBrowser here; there the window shows the page as text and
''' Print opens the page in the system's web browser.
''' </summary>
Public Class GameReportPrintForm
    Inherits System.Windows.Forms.Form

    Private ReadOnly html As String
    Private ReadOnly browser As New WebBrowser
    Private ReadOnly hasBrowserEngine As Boolean = Type.GetType("Mono.Runtime") Is Nothing

    Public Sub New(title As String, htmlText As String)
        html = htmlText
        Me.Text = title
        Me.Size = New Size(1000, 800)
        Me.StartPosition = FormStartPosition.CenterParent

        Dim tools As New ToolStrip
        Dim btnPrint As New ToolStripButton("Print")
        Dim btnSave As New ToolStripButton("Save as HTML")
        AddHandler btnPrint.Click, AddressOf btnPrint_Click
        AddHandler btnSave.Click, AddressOf btnSave_Click
        tools.Items.Add(btnPrint)
        tools.Items.Add(btnSave)

        If hasBrowserEngine Then
            browser.Dock = DockStyle.Fill
            browser.DocumentText = html
            Me.Controls.Add(browser)
        Else
            Dim txtPage As New TextBox With {.Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Both,
                                             .WordWrap = False, .Dock = DockStyle.Fill,
                                             .Font = New Font(FontFamily.GenericMonospace, 9),
                                             .Text = HtmlAsText(html)}
            Me.Controls.Add(txtPage)
            AddHandler Me.Shown, Sub() txtPage.Select(0, 0)
            ' Images embedded in the page (the QR code of an upload) are shown below the text.
            For Each m As Match In Regex.Matches(html, "src=""data:image/[a-z]+;base64,([^""]+)""", RegexOptions.IgnoreCase)
                Dim img As Image = Image.FromStream(New MemoryStream(Convert.FromBase64String(m.Groups(1).Value)))
                Me.Controls.Add(New PictureBox With {.Image = img, .Dock = DockStyle.Bottom, .Height = Math.Min(img.Height, 300), .SizeMode = PictureBoxSizeMode.Zoom})
            Next
        End If
        Me.Controls.Add(tools)
        ' Esc closes the window.
        Me.KeyPreview = True
        AddHandler Me.KeyDown, Sub(sender, e) If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    ''' <summary>Plain text of the page: one line per row or heading, cells separated by "|".</summary>
    Public Shared Function HtmlAsText(page As String) As String
        Dim text As String = Regex.Replace(page, "<(style|script|head)[^>]*>.*?</\1>", "", RegexOptions.Singleline Or RegexOptions.IgnoreCase)
        text = Regex.Replace(text, "\s+", " ")
        text = Regex.Replace(text, "</t[dh]>", " | ", RegexOptions.IgnoreCase)
        text = Regex.Replace(text, "<br\s*/?>|</(tr|h\d|p|div|table)>", vbLf, RegexOptions.IgnoreCase)
        text = Regex.Replace(text, "<[^>]+>", "")
        Dim lines = text.Split(CChar(vbLf)).Select(Function(l) l.Trim()).Where(Function(l) l <> "")
        Return Net.WebUtility.HtmlDecode(String.Join(vbCrLf, lines))
    End Function

    Private Sub btnPrint_Click(sender As Object, e As EventArgs)
        If hasBrowserEngine Then
            browser.ShowPrintDialog()
        Else
            Dim file As String = Path.Combine(Path.GetTempPath(), "egrep-print-" & DateTime.Now.ToString("yyyyMMdd-HHmmss") & ".html")
            System.IO.File.WriteAllText(file, html)
            OpenInSystemBrowser(file)
        End If
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs)
        Using dlg As New SaveFileDialog With {.Filter = "HTML (*.html)|*.html", .FileName = String.Concat(Me.Text.Split(Path.GetInvalidFileNameChars())) & ".html"}
            If dlg.ShowDialog(Me) = DialogResult.OK Then System.IO.File.WriteAllText(dlg.FileName, html)
        End Using
    End Sub

    Private Sub OpenInSystemBrowser(file As String)
        Try
            Process.Start(file)
        Catch ex As Exception
            Dim m As New ui.Forms.MessageForm
            m.SetOperationMode(file & Environment.NewLine & ex.Message, "EGREP", ui.Forms.MessageFormButtonOptions.OK, "", "")
            m.ShowDialog()
        End Try
    End Sub

End Class
