Imports System.Reflection
Imports System.Windows.Forms

''' <summary>
''' Runs in the child process that SplashLaunchTests starts from a copy of the program folder:
''' the start form Splash loads and launches e_grep with the selected settings file, as the
''' Launch button does. Prints LAUNCHED and the customer name when the session exists and the
''' main window is shown, else NOT LAUNCHED and whether Splash is still shown.
''' </summary>
Public Module LaunchHost

    <STAThread>
    Public Function Main(args As String()) As Integer
        Dim code As Integer = 1
        Try
            Dim splash As New e_grep.Splash()
            splash.Show()
            Application.DoEvents()
            Dim launch = GetType(e_grep.Splash).GetMethod("DoLaunchEgrep", BindingFlags.NonPublic Or BindingFlags.Instance)
            launch.Invoke(splash, Nothing)
            Application.DoEvents()
            Dim mainWindow = Application.OpenForms.OfType(Of e_grep.Form1)().FirstOrDefault()
            If e_grep.Session.Current IsNot Nothing AndAlso mainWindow IsNot Nothing AndAlso mainWindow.Visible Then
                Console.WriteLine("LAUNCHED " & e_grep.Session.Current.Settings.CustomerName)
                code = 0
                ' A test may name a Shared Sub(Form1, String()) of this assembly, "Class.Method", to run on the main window.
                If args.Length > 0 Then
                    code = 1
                    Dim scenario = args(0).Split("."c)
                    GetType(LaunchHost).Assembly.GetType("egrep.Tests." & scenario(0)).GetMethod(scenario(1)).Invoke(Nothing, New Object() {mainWindow, args.Skip(1).ToArray()})
                    code = 0
                End If
            Else
                Console.WriteLine("NOT LAUNCHED, start window shown: " & splash.Visible)
            End If
        Catch ex As Exception
            Console.WriteLine("ERROR " & If(ex.InnerException, ex).ToString())
        End Try
        Console.Out.Flush()
        ' The sync master and timers of the main window keep threads alive.
        Environment.Exit(code)
        Return code
    End Function

End Module
