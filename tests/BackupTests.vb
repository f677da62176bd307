Imports System.Configuration
Imports System.Reflection
Imports Chrome
Imports Settings = Chrome.My.MySettings

Public Class BackupTests
    Inherits FlowTest

    <Fact>
    Public Sub SplashScreenRestoresTheSettingsBackedUpAtExit()
        Dialogs.Watch()
        Settings.Default.defaultUserName = "Ravi"
        ' The exit: the settings are saved, then backed up.
        GetType(Chrome.My.MyApplication).GetMethod("OnShutdown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Chrome.My.MyProject.Application, Nothing)
        ' The backup folder sits beside the user settings file, and the Finally deletes it so a
        ' later run starts without one.
        Dim settingsFile = Chrome.My.MyApplication.UserSettingsFile()
        Dim backupFolder = Path.Combine(Path.GetDirectoryName(settingsFile), "backup")
        Dim saved = File.ReadAllBytes(settingsFile)
        Try
            ' Truncated XML makes the next Reload fail, which ThrowsAny confirms before the splash
            ' screen gets its chance to recover the file.
            File.WriteAllText(settingsFile, "<configuration><broken")
            Settings.Default.Reload()
            Assert.ThrowsAny(Of ConfigurationErrorsException)(Function() Settings.Default.defaultUserName)
            Dim splash As New splashScreen
            ' Showing the splash screen is expected to put back the exact bytes saved at exit with
            ' no message box, including fontName "Mangal", which this test never sets.
            splash.Show()
            Assert.Equal(saved, File.ReadAllBytes(settingsFile))
            Settings.Default.Reload()
            Assert.Equal("Ravi", Settings.Default.defaultUserName)
            Assert.Equal("Mangal", Settings.Default.fontName)
            Assert.Empty(Dialogs.Messages)
        Finally
            ' Cleanup runs in this order: the backup folder goes, the original bytes are written
            ' back and reloaded, and defaultUserName is cleared so "Ravi" does not reach other
            ' tests.
            Directory.Delete(backupFolder, True)
            File.WriteAllBytes(settingsFile, saved)
            Settings.Default.Reload()
            Settings.Default.defaultUserName = ""
        End Try
    End Sub
End Class
