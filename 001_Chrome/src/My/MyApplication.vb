Imports System.Configuration
Imports System.IO
Imports System.Reflection

Namespace My
    Partial Friend Class MyApplication
        ' The settings are saved by the Shutdown event; the backup is taken after that, of the
        ' same file and into the "backup" folder that splashScreen recovers from.
        Protected Overrides Sub OnShutdown()
            MyBase.OnShutdown()
            Dim configFile As String = ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.PerUserRoamingAndLocal).FilePath
            Dim settingsFile As String = configFile
            ' Mono's settings provider keeps user.config elsewhere than the path the configuration names.
            Dim monoProvider As Type = GetType(Uri).Assembly.GetType("System.Configuration.CustomizableFileSettingsProvider")
            If Not File.Exists(settingsFile) AndAlso monoProvider IsNot Nothing Then
                settingsFile = monoProvider.GetProperty("UserLocalFullPath", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)
            End If
            Dim settingsBackup As New BackupManager(settingsFile, Path.Combine(Path.GetDirectoryName(configFile), "backup"))
            settingsBackup.BackupSettings()
        End Sub
    End Class
End Namespace
