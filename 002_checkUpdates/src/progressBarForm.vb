Imports System.Net

Public Class progressBarForm
    Dim directoryPath As String = My.Application.Info.DirectoryPath
    Dim wClient As New WebClient
    ''' <summary>
    ''' Full path of the main executable beside this program, which is deleted, replaced and then
    ''' restarted once the download completes.
    ''' </summary>
    Dim tool As String = IO.Path.Combine(directoryPath, "Ixralia_Typing.exe")
    Dim url = My.Settings.updateExeUrl

    Private Sub progressBarForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        checkProcess()
    End Sub

    Function checkProcess() As Boolean

        ' The download starts only if a running process with this name is found. With no match,
        ' nothing is fetched and the form stays open.
        For Each proc As Diagnostics.Process In Process.GetProcesses

            If proc.ProcessName = "Ixralia_Typing" Then

                proc.Kill()
                ' The IsBusy check stops several matching processes from starting a second
                ' download while the first is running.
                If Not wClient.IsBusy Then getUpdate()
            End If
        Next

        Return True
    End Function

    Function getUpdate() As Boolean
        AddHandler wClient.DownloadProgressChanged, New DownloadProgressChangedEventHandler(AddressOf client_ProgressChanged)
        AddHandler wClient.DownloadFileCompleted, New System.ComponentModel.AsyncCompletedEventHandler(AddressOf client_DownloadCompleted)
        ' The download goes to a separate file, so the current executable stays in place until the
        ' download finishes.
        wClient.DownloadFileAsync(New Uri(url), directoryPath & "\Ixralia_Typing1.exe")

        Return True

    End Function

    Sub client_ProgressChanged(sender As Object, e As DownloadProgressChangedEventArgs)
        Dim byteIn As Double = Double.Parse(e.BytesReceived.ToString())
        Dim totalBytes As Double = Double.Parse(e.TotalBytesToReceive.ToString())
        ' Without a content length the total is -1, and the bar stays at 0.
        Dim percentage As Double = If(totalBytes > 0, byteIn / totalBytes * 100, 0)

        ' For example, 512 of 2048 bytes gives 25, which shows as "25 % Completing....".
        progressCompletion.Text = Math.Round(percentage, 2) & " % Completing...."

        ' Truncation keeps the bar on whole percents, so 37.8 becomes 37.
        ProgressBar1.Value = Integer.Parse(Math.Truncate(percentage).ToString())


    End Sub

    Sub client_DownloadCompleted(sender As Object, e As System.ComponentModel.AsyncCompletedEventArgs)
        If e.Error IsNot Nothing Then
            MessageBox.Show("Some Problem Occured. Try again after sometime. " + e.Error.Message)
            Me.Close()
            Return
        End If
        MessageBox.Show("Application Successfully Updated.")
        ' The old executable is deleted before the downloaded file takes its name, so the rename
        ' does not collide. After that, tool points at the new file.
        My.Computer.FileSystem.DeleteFile(tool)
        My.Computer.FileSystem.RenameFile(IO.Path.Combine(directoryPath, "Ixralia_Typing1.exe"), "Ixralia_Typing.exe")
        Me.Close()
        Process.Start(tool)

    End Sub


End Class
