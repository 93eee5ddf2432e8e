''' <summary>
''' Event data that carries a time string when a live time changes.
''' </summary>
Public Class LiveTimeChangedEventArgs
    Inherits EventArgs

    Public Property TimeString As String
End Class
