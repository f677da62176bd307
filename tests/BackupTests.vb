Imports System.Configuration

Public Class BackupTests
    <Fact>
    Public Sub TheBackupRestoresACorruptedSettingsFile()
        Dim settingsFile = ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.PerUserRoamingAndLocal).FilePath
        Dim backupFolder = Path.Combine(Path.GetDirectoryName(settingsFile), "backup")
        Dim backupFile = Path.Combine(backupFolder, Path.GetFileName(settingsFile))
        Dim saved = File.Exists(settingsFile)
        Dim original = If(saved, File.ReadAllBytes(settingsFile), Text.Encoding.UTF8.GetBytes("<configuration><userSettings>ऑन</userSettings></configuration>"))
        Try
            Directory.CreateDirectory(Path.GetDirectoryName(settingsFile))
            File.WriteAllBytes(settingsFile, original)
            Call New Chrome.My.BackupManager(settingsFile, backupFolder).BackupSettings()
            Assert.Equal(original, File.ReadAllBytes(backupFile))

            File.WriteAllText(settingsFile, "<configuration><userSett")
            Call New Chrome.My.RecoveryManager(settingsFile, backupFolder).RecoverSettingsFile()
            Assert.Equal(original, File.ReadAllBytes(settingsFile))

            File.Delete(settingsFile)
            Call New Chrome.My.BackupManager(settingsFile, backupFolder).BackupSettings()
            Assert.Equal(original, File.ReadAllBytes(backupFile))
        Finally
            If Directory.Exists(backupFolder) Then Directory.Delete(backupFolder, True)
            If saved Then File.WriteAllBytes(settingsFile, original) Else File.Delete(settingsFile)
        End Try
    End Sub
End Class
