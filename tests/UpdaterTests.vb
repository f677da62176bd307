Imports Settings = checkUpdates.My.MySettings

Public Class UpdaterTests
    ' The updater replaces and restarts Ixralia_Typing.exe next to checkUpdates.exe: a shadow-copy folder
    ' here, or tests/bin without shadow copying. The served update is a copy of a library without an entry
    ' point, so the restart ends at once; what was there before is put back only after it has gone.
    ' A failed download leaves the tutor as it was.
    <Theory>
    <InlineData(True, "Application Successfully Updated.")>
    <InlineData(False, "Some Problem Occured. Try again after sometime. ")>
    Public Sub TheUpdaterReplacesTheTutorWithTheDownload(updateServed As Boolean, message As String)
        Dim folder = Path.GetDirectoryName(GetType(checkUpdates.progressBarForm).Assembly.Location)
        Dim tutor = Path.Combine(folder, "Ixralia_Typing.exe")
        Dim existed = File.Exists(tutor)
        Dim served = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        Dim update = Path.Combine(served, "Ixralia_Typing.exe")
        If updateServed Then File.Copy(GetType(WMPLib.WindowsMediaPlayer).Assembly.Location, update)
        If existed Then File.Move(tutor, tutor & ".kept")
        File.WriteAllText(tutor, "old")
        Settings.Default("updateExeUrl") = "http://downloads.example/Ixralia_Typing.exe"
        Try
            Dialogs.Watch()
            Using New WebStandIn(served)
                Dim form As New checkUpdates.progressBarForm
                form.getUpdate()
                Assert.True(Dialogs.PumpUntil(Function() Dialogs.Messages.Count > 0 AndAlso (Not updateServed Or Not File.Exists(Path.Combine(folder, "Ixralia_Typing1.exe"))), 20))
            End Using
            Assert.StartsWith(message, Dialogs.Messages.Single())
            Assert.Equal(If(updateServed, File.ReadAllBytes(update), Text.Encoding.ASCII.GetBytes("old")), File.ReadAllBytes(tutor))
        Finally
            Assert.True(Dialogs.PumpUntil(Function() Not ChildRunning(), 20))
            File.Delete(Path.Combine(folder, "Ixralia_Typing1.exe"))
            File.Delete(tutor)
            If existed Then File.Move(tutor & ".kept", tutor)
            Directory.Delete(served, True)
        End Try
    End Sub

    Private Shared Function ChildRunning() As Boolean
        Dim parent = Process.GetCurrentProcess().Id.ToString()
        For Each p In Directory.GetDirectories("/proc")
            Try
                Dim stat = File.ReadAllText(p & "/stat").Split(")"c).Last().Split(" "c)
                If stat(1) <> "Z" And stat(2) = parent Then Return True
            Catch
            End Try
        Next
        Return False
    End Function
End Class
