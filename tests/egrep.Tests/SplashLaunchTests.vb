Imports System.Diagnostics
Imports System.Net
Imports System.Net.Sockets

Public Class SplashLaunchTests

    Private Shared Function FreePort() As Integer
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        Dim port = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
        Return port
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

    Private Shared Function StartMono(exe As String, arguments As String, workDir As String) As Process
        Dim psi As New ProcessStartInfo("mono", """" & exe & """ " & arguments)
        psi.UseShellExecute = False
        psi.RedirectStandardOutput = True
        psi.RedirectStandardError = True
        psi.WorkingDirectory = workDir
        psi.EnvironmentVariables("MONO_IOMAP") = "all"
        Return Process.Start(psi)
    End Function

    ''' <summary>
    ''' The Launch button of Splash with the shipped DEMO settings file: the settings are checked
    ''' against the league server (its stand-in), the session is created and Form1.PrepareForm
    ''' runs and shows the main window without an error.
    ''' </summary>
    <Fact>
    Public Sub SplashLaunchWithShippedSettingsCreatesSessionAndPreparesMainWindow()
        Dim binDir = AppDomain.CurrentDomain.BaseDirectory
        Dim programDir = Path.Combine(Path.GetTempPath(), "egrep-launch-" & Guid.NewGuid().ToString("N"))
        CopyFolder(binDir, programDir)
        Dim losExe = Path.GetFullPath(Path.Combine(binDir, "..", "..", "..", "..", "..", "stubs", "LOSServer", "bin", "Debug", "net48", "LOSServer.exe"))
        Dim port = FreePort()
        File.WriteAllText(Path.Combine(programDir, "losConnection.dat"),
                          String.Format("{{""ApiServerUrlPrefix"": ""http://localhost:{0}/api"", ""EasyRefServerUrlPrefix"": ""http://localhost:{0}/easyref""}}", port))
        File.WriteAllText(Path.Combine(programDir, "settings", "lastUsed.dat"), "DEMO-settings.xml")
        ' Another e_grep on this machine may hold the sync port; the user option leaves it closed.
        File.WriteAllText(Path.Combine(programDir, "userOptions.dat"), "{""DisableLocalCommunicationPort"": true}")

        Dim los = StartMono(losExe, String.Format("--port {0} --arrived ""{1}""", port, Path.Combine(programDir, "arrived")), Path.GetDirectoryName(losExe))
        Try
            los.StandardOutput.ReadLine()
            Dim host = StartMono(Path.Combine(programDir, "egrep.Tests.exe"), "", programDir)
            Dim output = host.StandardOutput.ReadToEndAsync()
            Dim errors = host.StandardError.ReadToEndAsync()
            Dim finished = host.WaitForExit(120000)
            If Not finished Then host.Kill()
            Assert.True(finished, "The launch did not finish (a dialog is waiting?): " & output.Result)
            Assert.Contains("LAUNCHED DEMO", output.Result & errors.Result)
            Assert.Equal(0, host.ExitCode)
        Finally
            If Not los.HasExited Then los.Kill()
            Try
                Directory.Delete(programDir, True)
            Catch
            End Try
        End Try
    End Sub

End Class
