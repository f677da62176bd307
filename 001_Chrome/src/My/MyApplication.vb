Imports System.Configuration
Imports System.IO
Imports System.Reflection

Namespace My
    Partial Friend Class MyApplication
        ' The settings are saved by the Shutdown event; the backup is taken after that, of the
        ' same file and into the "backup" folder beside it, which splashScreen recovers from.
        Protected Overrides Sub OnShutdown()
            MyBase.OnShutdown()
            Dim settingsFile As String = UserSettingsFile()
            Dim settingsBackup As New BackupManager(settingsFile, Path.Combine(Path.GetDirectoryName(settingsFile), "backup"))
            settingsBackup.BackupSettings()
        End Sub

        ' The user.config that the settings provider reads and writes. On .NET it is the file that
        ' the configuration names; Mono's provider keeps its own elsewhere.
        Friend Shared Function UserSettingsFile() As String
            Dim monoProvider As Type = GetType(Uri).Assembly.GetType("System.Configuration.CustomizableFileSettingsProvider")
            If monoProvider IsNot Nothing Then
                Return monoProvider.GetProperty("UserLocalFullPath", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)
            End If
            Return ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.PerUserRoamingAndLocal).FilePath
        End Function
    End Class
End Namespace
