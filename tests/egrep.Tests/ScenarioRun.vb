Imports System.Diagnostics
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Windows.Forms

''' <summary>
''' A copy of the program folder (the test output, which holds egrep's run-time files) in a temp
''' folder, with losConnection.dat pointing at the LOS stand-in on a free port, DEMO as the last used
''' settings and the user options given. Run starts the stand-ins and then this assembly's exe in the
''' copy (LaunchHost: launch through Splash, then the scenario "Class.Method" with its arguments),
''' keeps what it printed and stops the stand-ins. The fixtures of the test classes derive from it.
''' </summary>
Public Class ScenarioRun
    Implements IDisposable

    Public ReadOnly ProgramDir As String
    Public ReadOnly LosPort As Integer = FreePort()
    Public Output As String
    Public Finished As Boolean
    Public ExitCode As Integer

    ' Another e_grep on this machine may hold the sync port (25125); the user option leaves it closed.
    Public Sub New(name As String, Optional userOptions As String = "{""DisableLocalCommunicationPort"": true}")
        ProgramDir = Path.Combine(Path.GetTempPath(), "egrep-" & name & "-" & Guid.NewGuid().ToString("N"))
        CopyFolder(AppDomain.CurrentDomain.BaseDirectory, ProgramDir)
        File.WriteAllText(Path.Combine(ProgramDir, "losConnection.dat"),
                          String.Format("{{""ApiServerUrlPrefix"": ""http://localhost:{0}/api"", ""EasyRefServerUrlPrefix"": ""http://localhost:{0}/easyref""}}", LosPort))
        File.WriteAllText(Path.Combine(ProgramDir, "settings", "lastUsed.dat"), "DEMO-settings.xml")
        File.WriteAllText(Path.Combine(ProgramDir, "userOptions.dat"), userOptions)
    End Sub

    ''' <summary>Where the LOS stand-in keeps what arrived (requests.log, uploads, highlights).</summary>
    Public ReadOnly Property ArrivedDir As String
        Get
            Return Path.Combine(ProgramDir, "arrived")
        End Get
    End Property

    ''' <summary>The sample report shipped beside egrep.exe.</summary>
    Public ReadOnly Property SamplePath As String
        Get
            Return Path.Combine(ProgramDir, "samples", "sample-gamereport.xml")
        End Get
    End Property

    Public Function ReadArrived(name As String) As String
        Dim file = Path.Combine(ArrivedDir, name)
        Return If(IO.File.Exists(file), IO.File.ReadAllText(file), "")
    End Function

    ''' <summary>The rest of the first line that the scenario printed after "tag ".</summary>
    Public Function Line(tag As String) As String
        Dim found = Output.Split({vbLf}, StringSplitOptions.None).FirstOrDefault(Function(l) l.StartsWith(tag & " "))
        Assert.True(found IsNot Nothing, tag & " missing in:" & vbLf & Output)
        Return found.Substring(tag.Length + 1).Trim()
    End Function

    ''' <summary>
    ''' Starts the LOS stand-in and the other stand-ins (name in stubs/ → arguments), runs whenServersRun,
    ''' then e_grep with the scenario arguments for at most timeoutSeconds; stops the stand-ins.
    ''' </summary>
    Public Sub Run(arguments As String, timeoutSeconds As Integer, Optional whenServersRun As Action = Nothing,
                   Optional otherStandIns As Dictionary(Of String, String) = Nothing)
        Dim standIns As New List(Of Process)
        Try
            standIns.Add(StartStandIn("LOSServer", String.Format("--port {0} --arrived ""{1}""", LosPort, ArrivedDir)))
            If otherStandIns IsNot Nothing Then
                For Each s In otherStandIns
                    standIns.Add(StartStandIn(s.Key, s.Value))
                Next
            End If
            whenServersRun?.Invoke()
            Dim host = StartMono(Path.Combine(ProgramDir, "egrep.Tests.exe"), arguments, ProgramDir)
            Dim out = host.StandardOutput.ReadToEndAsync()
            Dim err = host.StandardError.ReadToEndAsync()
            Finished = host.WaitForExit(timeoutSeconds * 1000)
            If Not Finished Then host.Kill()
            host.WaitForExit()
            ExitCode = host.ExitCode
            Output = out.Result & err.Result
        Finally
            For Each p In standIns
                If Not p.HasExited Then p.Kill()
            Next
        End Try
    End Sub

    Public Shared Function FreePort() As Integer
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        Dim port = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
        Return port
    End Function

    ''' <summary>Starts stubs/name/bin/Debug/net48/name.exe and waits for the first line it prints (it is listening then).</summary>
    Private Shared Function StartStandIn(name As String, arguments As String) As Process
        Dim exe = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "..", "stubs", name, "bin", "Debug", "net48", name & ".exe"))
        Dim p = StartMono(exe, arguments, Path.GetDirectoryName(exe))
        p.StandardOutput.ReadLine()
        Return p
    End Function

    Private Shared Function StartMono(exe As String, arguments As String, workDir As String) As Process
        Dim psi As New ProcessStartInfo("mono", """" & exe & """ " & arguments)
        psi.UseShellExecute = False
        psi.RedirectStandardOutput = True
        psi.RedirectStandardError = True
        psi.WorkingDirectory = workDir
        psi.EnvironmentVariables("MONO_IOMAP") = "all"
        Return Process.Start(psi)
    End Function

    Private Shared Sub CopyFolder(source As String, target As String)
        Directory.CreateDirectory(target)
        For Each f In Directory.GetFiles(source)
            File.Copy(f, Path.Combine(target, Path.GetFileName(f)))
        Next
        For Each d In Directory.GetDirectories(source)
            CopyFolder(d, Path.Combine(target, Path.GetFileName(d)))
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Try
            Directory.Delete(ProgramDir, True)
        Catch
        End Try
    End Sub

End Class

''' <summary>Reaches the private members of e_grep's forms and controls in a scenario, as their events do.</summary>
Public Module ScenarioReflection

    Public Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic

    Public Function Member(target As Object, name As String) As Object
        Dim p = target.GetType().GetProperty(name, Flags)
        If p IsNot Nothing Then Return p.GetValue(target)
        Return target.GetType().GetField(name, Flags).GetValue(target)
    End Function

    Public Function Invoke(target As Object, name As String, ParamArray arguments As Object()) As Object
        Return target.GetType().GetMethod(name, Flags).Invoke(target, arguments)
    End Function

    ''' <summary>Clicks a menu item or button of the main window by its field name.</summary>
    Public Sub Click(form As e_grep.Form1, name As String)
        Member(form, name).PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>The dialogs that StartAnsweringDialogs has answered.</summary>
    Public ReadOnly AnsweredDialogs As New HashSet(Of Form)

    ''' <summary>
    ''' Answers the program's dialogs as they open, as a user would: a MessageForm is printed and gets
    ''' its first button; any other dialog is handed to answer, which returns False while it leaves it.
    ''' </summary>
    Public Function StartAnsweringDialogs(answer As Func(Of Form, Boolean)) As Timer
        Dim responder As New Timer With {.Interval = 100}
        AddHandler responder.Tick,
            Sub()
                For Each f In Application.OpenForms.Cast(Of Form)().ToList()
                    If AnsweredDialogs.Contains(f) OrElse Not f.Visible Then Continue For
                    AnsweredDialogs.Add(f)
                    If f.GetType().Name = "MessageForm" Then
                        Console.WriteLine("MESSAGE " & CStr(Member(Member(f, "lblMessage"), "Text")).Replace(vbCrLf, " ").Replace(vbLf, " "))
                        f.DialogResult = CType(Member(f, "btnFirst"), Button).DialogResult
                    ElseIf Not answer(f) Then
                        AnsweredDialogs.Remove(f)
                    End If
                Next
            End Sub
        responder.Start()
        Return responder
    End Function

End Module
