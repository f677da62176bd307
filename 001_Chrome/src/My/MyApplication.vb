Imports System.Configuration
Imports System.IO

Namespace My
    Partial Friend Class MyApplication
        ' The settings are saved by the Shutdown event; the backup is taken after that, of the
        ' same file and into the "backup" folder that splashScreen recovers from.
        Protected Overrides Sub OnShutdown()
            MyBase.OnShutdown()
            Dim settingsFile As String = ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.PerUserRoamingAndLocal).FilePath
            Dim settingsBackup As New BackupManager(settingsFile, Path.Combine(Path.GetDirectoryName(settingsFile), "backup"))
            settingsBackup.BackupSettings()
        End Sub
    End Class
End Namespace
