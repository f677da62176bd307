Imports System.IO

Namespace My
''' <summary>
''' Keeps a single backup slot: the copy keeps the settings file's own name, so each run replaces
''' the previous backup.
''' </summary>
Public Class BackupManager
    Private ReadOnly settingsFilePath As String
    Private ReadOnly backupFolderPath As String

    Public Sub New(ByVal settingsFilePath As String, ByVal backupFolderPath As String)
        Me.settingsFilePath = settingsFilePath
        Me.backupFolderPath = backupFolderPath
    End Sub

    Public Sub BackupSettings()
        Try
            ' A missing settings file leaves any existing backup untouched.
            If File.Exists(settingsFilePath) Then
                ' Ensure the backup folder exists
                If Not Directory.Exists(backupFolderPath) Then
                    Directory.CreateDirectory(backupFolderPath)
                End If

                ' Define the destination path for the backup file
                Dim backupFilePath As String = Path.Combine(backupFolderPath, Path.GetFileName(settingsFilePath))

                ' Copy the settings file to the backup folder, overwriting if it already exists
                File.Copy(settingsFilePath, backupFilePath, True)

                Console.WriteLine($"Settings file backed up to: {backupFilePath}")
            Else
                Console.WriteLine("Settings file not found. Backup operation aborted.")
            End If
        Catch ex As Exception
            ' Errors are only printed; the caller never learns the backup failed.
            Console.WriteLine($"Error backing up settings file: {ex.Message}")
        End Try
    End Sub
End Class

''' <summary>
''' Expects the backup under the settings file's name inside the backup folder, where BackupSettings
''' writes it.
''' </summary>
Public Class RecoveryManager
    Private ReadOnly settingsFilePath As String
    Private ReadOnly backupFolderPath As String

    Public Sub New(settingsFilePath As String, backupFolderPath As String)
        Me.settingsFilePath = settingsFilePath
        Me.backupFolderPath = backupFolderPath
    End Sub

    Public Sub RecoverSettingsFile()
        Try
            ' Get the backup file path from the backup folder
            Dim backupFilePath = Path.Combine(backupFolderPath, Path.GetFileName(settingsFilePath))

            ' Copy the backup file to the settings folder
            File.Copy(backupFilePath, settingsFilePath, True)
        Catch ex As Exception
            ' A missing backup also lands here; nothing reaches the caller.
            Console.WriteLine(ex) ' Handle the exception
        End Try
    End Sub
End Class
End Namespace
