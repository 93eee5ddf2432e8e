Public Class SplashLaunchTests

    ''' <summary>
    ''' The Launch button of Splash with the shipped DEMO settings file: the settings are checked
    ''' against the league server (its stand-in), the session is created and Form1.PrepareForm
    ''' runs and shows the main window without an error.
    ''' </summary>
    <Fact>
    Public Sub SplashLaunchWithShippedSettingsCreatesSessionAndPreparesMainWindow()
        Using run As New ScenarioRun("launch")
            run.Run("", 120)
            Assert.True(run.Finished, "The launch did not finish (a dialog is waiting?): " & run.Output)
            Assert.Contains("LAUNCHED DEMO", run.Output)
            Assert.Equal(0, run.ExitCode)
        End Using
    End Sub

    ''' <summary>Launch with no settings file to select: no main window, and Splash stays shown to search for settings.</summary>
    <Fact>
    Public Sub SplashLaunchWithoutSettingsKeepsTheStartWindow()
        Using run As New ScenarioRun("nosettings")
            File.Delete(Path.Combine(run.ProgramDir, "settings", "DEMO-settings.xml"))
            run.Run("", 120)
            Assert.Contains("NOT LAUNCHED, start window shown: True", run.Output)
        End Using
    End Sub

End Class
