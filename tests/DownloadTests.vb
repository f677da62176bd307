Imports System.Net
Imports Chrome
Imports Settings = Chrome.My.MySettings

Public Class DownloadTests
    Inherits FlowTest

    <Fact>
    Public Sub LiveDictationRunsFromTheDownloadToTheResult()
        Dialogs.Watch()
        Dim served = TempFolder()
        ' 400 frames of MPEG-1 Layer III at 128 kbps and 44.1 kHz, 417 bytes each: about 10 seconds.
        Dim mp3 As New List(Of Byte)
        ' Each frame is a 4-byte header plus New Byte(412), which has indices 0 to 412 and so
        ' holds 413 zero bytes, making 417 bytes; 400 frames give 166800 bytes.
        For i = 1 To 400
            mp3.AddRange(New Byte() {&HFF, &HFB, &H90, 0})
            mp3.AddRange(New Byte(412) {})
        Next
        File.WriteAllBytes(Path.Combine(served, "Live_Test_Dictation_01.mp3"), mp3.ToArray())
        ' The host downloads.example matches neither special host in the web program, so the
        ' request falls to the file branch and only the last path segment picks the file in the
        ' served folder.
        Settings.Default.liveTestDictationUrl = "http://downloads.example/Live_Test_Dictation_01.mp3"
        Settings.Default.liveTestDictationName = "Live_Test_Dictation_01"
        ' The path is relative: the audio lands under the working directory, which
        ' RunFromWorkingDirectory sets as the form's directoryPath.
        Dim audio = Path.Combine("Live_Test_Dictation", "Audio", "Live_Test_Dictation_01.mp3")
        Try
            Dim dictation As dictationForm
            ' The server is disposed once the dictation form opens, so the length check after it
            ' shows that the whole download was already written.
            Using New WebStandIn(served)
                Dim progress As New progressBarForm
                RunFromWorkingDirectory(progress)
                progress.Show()
                dictation = Opened(Of dictationForm)()
            End Using
            Assert.Equal(mp3.Count, New FileInfo(audio).Length)
            ' The 400 frames of about 26 ms each make the 10 seconds shown.
            Assert.Equal("Duration : 00:10", dictation.durationLabel.Text)
            Assert.StartsWith("Regular practice", Settings.Default.dictationGivenContent)
            ' The double space and the line feed pass through to the result text unchanged, and
            ' the five typed words give a total of 5.
            dictation.dictationContent.Text = "Regular practice  makes" & vbLf & "typing easy "
            dictation.submitDictation.PerformClick()
            Dim result As dictationResult = Opened(Of dictationResult)()
            Assert.Equal("Regular practice  makes" & vbLf & "typing easy |Total Word : 5", result.dictationContent.Text & "|" & result.totalWord.Text)
            result.submitDictation.PerformClick()
            Opened(Of examSelection)()
            Assert.Empty(Dialogs.Messages)
        Finally
            File.Delete(audio)
            Directory.Delete(served, True)
        End Try
    End Sub

    <Fact>
    Public Sub AFailedDictationDownloadReturnsToExamSelection()
        Dialogs.Watch()
        Dim served = TempFolder()
        ' The served folder is left empty, so the web program answers 404 for this file; one error
        ' message is expected, and exam selection opens without a dictation form.
        Settings.Default.liveTestDictationUrl = "http://downloads.example/Live_Test_Dictation_01.mp3"
        Settings.Default.liveTestDictationName = "Live_Test_Dictation_01"
        Try
            Using New WebStandIn(served)
                Dim progress As New progressBarForm
                RunFromWorkingDirectory(progress)
                progress.Show()
                Opened(Of examSelection)()
            End Using
            Assert.StartsWith("Some Problem Occured. Try again after sometime.", Dialogs.Messages.Single())
            Assert.Empty(Application.OpenForms.OfType(Of dictationForm)())
        Finally
            ' File.Delete raises no error for a missing file, so this cleanup holds whether or not
            ' a file was written.
            File.Delete(Path.Combine("Live_Test_Dictation", "Audio", "Live_Test_Dictation_01.mp3"))
            Directory.Delete(served, True)
        End Try
    End Sub

    ' A server that sends no content length reports a total of -1 bytes.
    <Fact>
    Public Sub ProgressWithoutAContentLengthStaysAtZero()
        ' The internal constructor is reached through reflection with progress 0, no user state,
        ' 4096 bytes received and a total of -1, and both progress forms must leave their bars at
        ' 0.
        Dim args As DownloadProgressChangedEventArgs = Activator.CreateInstance(GetType(DownloadProgressChangedEventArgs),
            Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance, Nothing, {0, Nothing, 4096L, -1L}, Nothing)
        Dim tutor As New progressBarForm
        tutor.client_ProgressChanged(Nothing, args)
        Dim updater As New checkUpdates.progressBarForm
        updater.client_ProgressChanged(Nothing, args)
        Assert.Equal({0, 0}, {tutor.ProgressBar1.Value, updater.ProgressBar1.Value})
    End Sub

    <Fact>
    Public Sub UpdateNowReplacesTheProgramAndReturnsToExamSelection()
        Dialogs.Watch()
        Dim served = TempFolder()
        ' The served file's text marks the replacement, and the installed exe bytes are kept so
        ' the Finally can put them back.
        File.WriteAllText(Path.Combine(served, "Ixralia_Typing.exe"), "new version")
        Settings.Default("updateExeUrl") = "http://downloads.example/Ixralia_Typing.exe"
        Dim installed = File.ReadAllBytes("Ixralia_Typing.exe")
        Dim form As New updateNowForm
        ' wClient is read through reflection so the test can wait on IsBusy, because the download
        ' goes on after Show returns.
        Dim download As WebClient = GetType(updateNowForm).GetField("wClient", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(form)
        Try
            Using New WebStandIn(served)
                RunFromWorkingDirectory(form)
                form.Show()
                ' Both messages are already recorded when Show returns, before the download has
                ' finished.
                Assert.Equal({"Before Delete", "After Delete"}, Dialogs.Messages)
                Assert.True(Dialogs.PumpUntil(Function() Not download.IsBusy))
                Assert.Equal("new version", File.ReadAllText("Ixralia_Typing.exe"))
                ' Once the bar is set to 99, exam selection is expected to open and this form to
                ' be disposed.
                form.ProgressBar1.Value = 99
                Opened(Of examSelection)()
                Assert.True(form.IsDisposed)
            End Using
        Finally
            ' If an assert failed while the download was still running, this wait keeps the
            ' restore from racing the write to the same exe.
            Dialogs.PumpUntil(Function() Not download.IsBusy)
            File.WriteAllBytes("Ixralia_Typing.exe", installed)
            Directory.Delete(served, True)
        End Try
    End Sub

    <Fact>
    Public Sub ApplicationFilesAreDownloadedFromTheBucket()
        Dialogs.Watch()
        Dim files = TempFolder()
        Directory.CreateDirectory(Path.Combine(files, "sub"))
        File.WriteAllText(Path.Combine(files, "a.txt"), "one")
        File.WriteAllText(Path.Combine(files, "sub", "b.txt"), "two")
        ' Binding port 0 makes the OS pick a free port, which is released at once so the script
        ' can use it.
        Dim free As New Sockets.TcpListener(IPAddress.Loopback, 0)
        free.Start()
        Dim port = CType(free.LocalEndpoint, IPEndPoint).Port
        free.Stop()
        ' The script prints the server's process id; ReadToEnd returns only when the output
        ' closes, and the Finally uses the id to kill the server.
        Dim script = Process.Start(New ProcessStartInfo("sh", $"""{Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../stubs/S3/start-s3-standin.sh")}"" ""{files}"" {port}") With {
            .UseShellExecute = False, .RedirectStandardOutput = True})
        Dim moto = CInt(script.StandardOutput.ReadToEnd())
        ' The AWS SDK reads AWS_ENDPOINT_URL_S3 and sends its S3 calls to this local port.
        Environment.SetEnvironmentVariable("AWS_ENDPOINT_URL_S3", "http://127.0.0.1:" & port)
        ' GetFullPath keeps the F: path on Windows; under Mono it resolves into the working
        ' directory.
        Dim destination = Path.GetFullPath("F:\Downloaded_From_AWS_S3Bucket")
        Try
            Dim form As New UpdateApplicationProgressBarForm
            form.Show()
            Assert.Equal({"Application Successfully Update."}, Dialogs.Messages)
            ' Both files, in the root and in sub, are expected to be counted, so the bar ends at 2
            ' of 2.
            Assert.Equal("2/2", form.ProgressBar1.Value & "/" & form.ProgressBar1.Maximum)
            Assert.Equal("one|two", File.ReadAllText(destination & "\a.txt") & "|" & File.ReadAllText(destination & "\sub\b.txt"))
        Finally
            Environment.SetEnvironmentVariable("AWS_ENDPOINT_URL_S3", Nothing)
            Process.GetProcessById(moto).Kill()
            ' Under Mono the drive is a folder "F:" in the working directory.
            If Directory.Exists(destination) Then
                Directory.Delete(destination, True)
                ' After backslashes become slashes, the parent is the F: folder itself, which is
                ' now empty.
                Directory.Delete(Path.GetDirectoryName(destination.Replace("\"c, "/"c)))
            End If
            Directory.Delete(files, True)
        End Try
    End Sub
End Class
