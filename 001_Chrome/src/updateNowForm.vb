Imports System.Net


Public Class updateNowForm

    Private appName As String = My.Resources.application_name
    Private directoryPath As String = My.Application.Info.DirectoryPath

    ' The Web client used for all downloads
    Dim wClient As New WebClient
    Dim tool As String = "Ixralia_Typing.exe"
    Dim myFile As New System.IO.FileInfo(tool)

    Private Sub updateNowForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = appName
        ' getUpdate only starts an asynchronous download and returns, so the timer starts straight
        ' away.
        getUpdate()
        Timer1.Enabled = True

    End Sub

    ''' <summary>
    ''' Progress is driven by ticks, not by the download. After 100 ticks it opens examSelection and
    ''' closes, whether or not the download has finished.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        If (ProgressBar1.Value < 100) Then
            ' Shows the value before it is incremented, so the label reads 0 to 99.
            progressCompletion.Text = ProgressBar1.Value & " % Completing...."
            ProgressBar1.Value = ProgressBar1.Value + 1
        Else
            UtilityMethods.openForm(examSelection)
            Me.Close()
        End If

    End Sub

    Public Function checkProcess() As Boolean
        ' getUpdate runs once for each process named exactly "Chrome" (case-sensitive), and the
        ' function always returns True.
        For Each pro As Process In Process.GetProcesses

            If pro.ProcessName = "Chrome" Then
                getUpdate()

            End If
        Next
        Return True
    End Function


    Public Function getUpdate() As Boolean
        ' An existing exe is deleted first. Both branches then download to the same path.
        If System.IO.File.Exists(IO.Path.Combine(directoryPath, tool)) = True Then
            MessageBox.Show("Before Delete")

            My.Computer.FileSystem.DeleteFile(IO.Path.Combine(directoryPath, tool))
            MessageBox.Show("After Delete")

            ' WebClient allows one pending asynchronous operation, so starting another before this
            ' one completes throws.
            wClient.DownloadFileAsync(New Uri(My.Settings.updateExeUrl), directoryPath & "\" & "Ixralia_Typing.exe")
        Else
            wClient.DownloadFileAsync(New Uri(My.Settings.updateExeUrl), directoryPath & "\" & "Ixralia_Typing.exe")
        End If

        Return True
    End Function

End Class
