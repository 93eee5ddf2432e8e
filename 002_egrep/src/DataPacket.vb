''' <summary>
''' This represents a data packet that is created either by the server
''' or the client.  The data packets are platform independent.  The way that
''' data is sent is to convert the command and other pieces of data into
''' strings.  To create custom commands make a slash with the command name and
''' then follow it with arguments.  For example
''' Hello there! (chat command)
''' /bc Hello there! (broadcast command)
''' /space Name With Space ... 
''' As you can see, you need to use caution when creating the command packets, that is
''' all the error checking that must be done.
''' </summary>
''' <remarks></remarks>
Public Class DataPacket

    Private _command As String
    Private _other As String

    ''' <summary>
    '''Returns the primary command that is being issued for this data packet
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property Command() As String
        Get
            Return _command
        End Get
    End Property

    ''' <summary>
    '''Returns an array of all the arguments of the command.  
    ''' Provides a maximum "count".  If you don't want a maximum, or don't expect
    ''' more than a certain number of arguments you can just put in Integer.MaxValue.
    ''' Note that the arguments the command returns are determined by how your program
    ''' interprets how the parts of the packet.  At the server side, the arguments mean
    ''' a certian thing, whereas on the client side, they mean something else entirely.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Default ReadOnly Property Arguments(ByVal count As Integer) As String()
        Get
            Dim split() As String
            Dim splitter(0) As Char
            splitter(0) = " "
            ' The last element keeps the unsplit rest. "a b c" with count 2 gives {"a", "b c"}. An
            ' empty remainder gives one empty element, and double spaces give empty entries.
            split = _other.Split(splitter, count)
            Return split
        End Get
    End Property


    ''' <summary>
    '''Creates a datapacket from a text.  The text is the full command with slash or the text to send.
    ''' </summary>
    ''' <param name="data"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal data As String)
        If data Is Nothing Then Throw New ArgumentNullException("data")
        ' Trimming comes first, so whitespace-only input is rejected below and leading spaces
        ' cannot hide the slash.
        data = data.Trim()
        If data = "" Then Throw New ArgumentNullException("data")
        If data.StartsWith("/") Then
            ' The command is the text between the slash and the first space. "/bc Hello there!"
            ' gives "bc" with remainder "Hello there!". A lone "/" gives an empty command.
            Dim location As Integer = data.IndexOf(" ")
            If location = -1 Then
                _command = data.Substring(1)
                _other = ""
            Else
                _command = data.Substring(1, location - 1)
                _other = data.Substring(location + 1)
            End If
        Else
            ' Text without a leading slash becomes a "chat" command carrying the whole trimmed
            ' text.
            _command = "chat"
            _other = data
        End If
    End Sub

End Class
