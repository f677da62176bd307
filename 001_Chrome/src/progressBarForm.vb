Imports System.ComponentModel
Imports System.Net

''' <summary>
''' Form that downloads the live test dictation audio on load and shows progress. It then decrypts
''' the matching paragraph file and opens dictationForm, or opens examSelection if the download
''' fails.
''' </summary>
Public Class progressBarForm
    ''' <summary>
    ''' One WebClient for the form's lifetime; its events drive the rest of the flow.
    ''' </summary>
    Private wClient As New WebClient
    Private url As String = ""
    ''' <summary>
    ''' Application folder. The audio is saved in its Live_Test_Dictation\Audio folder, which this
    ''' form does not create, so that folder must already exist.
    ''' </summary>
    Private directoryPath As String = My.Application.Info.DirectoryPath

    Private Sub progressBar_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        url = My.Settings.liveTestDictationUrl
        downloadLiveTestDictationAudio()
    End Sub

    ''' <summary>
    ''' Starts the asynchronous download and returns True at once, before any data arrives; success
    ''' or failure is reported only through client_DownloadCompleted.
    ''' </summary>
    Public Function downloadLiveTestDictationAudio() As Boolean
        AddHandler wClient.DownloadProgressChanged, AddressOf client_ProgressChanged
        AddHandler wClient.DownloadFileCompleted, AddressOf client_DownloadCompleted
        wClient.DownloadFileAsync(New Uri(url), directoryPath + "\Live_Test_Dictation\Audio\" + My.Settings.liveTestDictationName + ".mp3")
        Return True
    End Function

    Public Sub client_ProgressChanged(sender As Object, e As DownloadProgressChangedEventArgs)
        Dim bytesIn As Double = Double.Parse(e.BytesReceived.ToString())
        Dim totalBytes As Double = Double.Parse(e.TotalBytesToReceive.ToString())
        ' Without a content length the total is -1, and the bar stays at 0.
        Dim percentage As Double = If(totalBytes > 0, bytesIn / totalBytes * 100, 0)
        customLabel.Text = "Please wait while we setting up the environment..  " + CStr(Math.Round(percentage, 2)) + " %"
        ' Truncation keeps the bar at or below the shown percentage: 1,998 of 4,000 bytes shows
        ' 49.95 % with the bar at 49.
        ProgressBar1.Value = Int32.Parse(Math.Truncate(percentage).ToString())
    End Sub

    Public Sub client_DownloadCompleted(sender As Object, e As AsyncCompletedEventArgs)
        ' On failure the flow returns to examSelection and stops here, so no settings are changed.
        If e.Error IsNot Nothing Then
            MessageBox.Show("Some Problem Occured. Try again after sometime. " + e.Error.Message)
            UtilityMethods.openForm(examSelection)
            Me.Close()
            Return
        End If

        Dim dictationPath As String = directoryPath + "\Live_Test_Dictation\Audio\"
        Dim dictationFileName As String = My.Settings.liveTestDictationName + ".mp3"

        ' Windows Media Player is used only to read the downloaded file's duration string.
        Dim Player = New WMPLib.WindowsMediaPlayer
        Dim File = Player.newMedia(dictationPath + dictationFileName)
        Player.close()

        My.Settings.duration = File.durationString
        My.Settings.dictationPath = dictationPath
        My.Settings.dictationFileName = dictationFileName

        Dim cryptTxt As String = ""
        ' Removes the four-character ".mp3" extension to get the paragraph file name: "Test.mp3"
        ' gives "Test".
        Dim fileName As String = My.Settings.dictationFileName.Substring(0, My.Settings.dictationFileName.Length - 4)

        ' If the paragraph file is missing, only a message is shown and cryptTxt stays empty;
        ' decryption and the switch to dictationForm still run.
        If My.Computer.FileSystem.FileExists(IO.Path.Combine(directoryPath, "Live_Test_Dictation", "Paragraph", fileName & ".txt")) Then
            Dim stream As New System.IO.StreamReader(directoryPath & "\Live_Test_Dictation\Paragraph\" & fileName & ".txt")
            cryptTxt = stream.ReadLine()
            stream.Close()
        Else
            MessageBox.Show("Dictation paragraph is not present.")

        End If

        ' Calls the Shared passwordDecrypt below with the fixed key. On any exception cryptTxt
        ' keeps its undecrypted value, and that value is what gets stored in
        ' dictationGivenContent.
        Try
            cryptTxt = passwordDecrypt("", cryptTxt, "key")
        Catch ex As Exception
            MessageBox.Show("Decryption Error")
        End Try

        My.Settings.dictationGivenContent = cryptTxt

        UtilityMethods.openForm(dictationForm)
        Me.Close()

    End Sub


    ''' <summary>
    ''' Uses the same AES derivation as passwordDecrypt below, so its output decrypts there with the
    ''' same key. Unlike ParagraphFormatting.passwordEncrypt, it writes no file.
    ''' </summary>
    Public Function passwordEncrypt(ByVal fileName As String, ByVal inText As String, ByVal key As String) As String
        Dim plainTextBytes = System.Text.Encoding.Unicode.GetBytes(inText)
        Using encryptor As System.Security.Cryptography.Aes = System.Security.Cryptography.Aes.Create()
            Dim pdb As New System.Security.Cryptography.Rfc2898DeriveBytes(key, New Byte() {&H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0})
            encryptor.Key = pdb.GetBytes(32)
            encryptor.IV = pdb.GetBytes(16)
            Using ms As New System.IO.MemoryStream()
                Using cs As New System.Security.Cryptography.CryptoStream(ms, encryptor.CreateEncryptor(), System.Security.Cryptography.CryptoStreamMode.Write)
                    cs.Write(plainTextBytes, 0, plainTextBytes.Length)
                    cs.Close()
                End Using
                inText = Convert.ToBase64String(ms.ToArray())
            End Using
        End Using


        Return inText
    End Function

    ''' <summary>
    ''' Being Shared, it can be called without a form instance. It follows
    ''' ParagraphFormatting.passwordDecrypt step for step, including the space-to-plus repair, but
    ''' writes no file.
    ''' </summary>
    Public Shared Function passwordDecrypt(ByVal fileName As String, ByVal cryptTxt As String, ByVal key As String) As String
        cryptTxt = cryptTxt.Replace(" ", "+")

        Dim cipherTextBytes = Convert.FromBase64String(cryptTxt)
        Using encryptor As System.Security.Cryptography.Aes = System.Security.Cryptography.Aes.Create()
            Dim pdb As New System.Security.Cryptography.Rfc2898DeriveBytes(key, New Byte() {&H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0})
            encryptor.Key = pdb.GetBytes(32)
            encryptor.IV = pdb.GetBytes(16)
            Using ms As New System.IO.MemoryStream()
                Using cs As New System.Security.Cryptography.CryptoStream(ms, encryptor.CreateDecryptor(), System.Security.Cryptography.CryptoStreamMode.Write)
                    cs.Write(cipherTextBytes, 0, cipherTextBytes.Length)
                    ' Closing flushes the last block and runs the padding check, so a wrong key
                    ' usually throws here.
                    cs.Close()
                End Using
                cryptTxt = System.Text.Encoding.Unicode.GetString(ms.ToArray())
            End Using
        End Using


        Return cryptTxt
    End Function
End Class
