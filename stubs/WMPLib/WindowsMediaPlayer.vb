' Stands in for Windows Media Player (the WMPLib COM interop library). Nothing is played, as
' there is no sound device; a media's duration is read from the MP3 file's frame headers.
Imports System.IO

Public Class WindowsMediaPlayer
    Public Property URL As String = ""
    Public ReadOnly Property controls As New IWMPControls

    Public Function newMedia(url As String) As IWMPMedia
        Return New IWMPMedia(url)
    End Function

    Public Sub close()
        controls.stop()
        URL = ""
    End Sub
End Class

' Named after the WMP interface; only records whether play was asked for.
Public Class IWMPControls
    Private playing As Boolean

    Public Sub play()
        playing = True
    End Sub

    Public Sub [stop]()
        playing = False
    End Sub
End Class

Public Class IWMPMedia
    Public ReadOnly Property sourceURL As String
    Public ReadOnly Property duration As Double

    Public Sub New(url As String)
        sourceURL = url
        Dim fileName = url.Replace("\"c, Path.DirectorySeparatorChar)
        If File.Exists(fileName) Then duration = Mp3Seconds(File.ReadAllBytes(fileName))
    End Sub

    ' WMP writes "mm:ss", with hours in front ("hh:mm:ss") from one hour on.
    Public ReadOnly Property durationString As String
        Get
            Dim time = TimeSpan.FromSeconds(Math.Round(duration))
            Return If(time.Hours > 0, time.ToString("hh\:mm\:ss"), time.ToString("mm\:ss"))
        End Get
    End Property

    ' Uses the first MPEG Layer III frame after any ID3v2 tag: the frame count of a Xing/Info
    ' header when there is one, otherwise the audio size at the first frame's bitrate.
    Private Shared Function Mp3Seconds(b As Byte()) As Double
        Dim i = 0
        If b.Length > 10 AndAlso b(0) = &H49 AndAlso b(1) = &H44 AndAlso b(2) = &H33 Then
            i = 10 + (CInt(b(6)) << 21 Or CInt(b(7)) << 14 Or CInt(b(8)) << 7 Or b(9)) + If((b(5) And &H10) <> 0, 10, 0)
        End If
        Do While i + 4 <= b.Length
            Dim version = (b(i + 1) >> 3) And 3 ' 3 = MPEG-1, 2 = MPEG-2, 0 = MPEG-2.5
            Dim bitrateIndex = b(i + 2) >> 4
            Dim rateIndex = (b(i + 2) >> 2) And 3
            If b(i) = &HFF AndAlso (b(i + 1) And &HE0) = &HE0 AndAlso version <> 1 AndAlso (b(i + 1) And 6) = 2 AndAlso bitrateIndex > 0 AndAlso bitrateIndex < 15 AndAlso rateIndex < 3 Then
                Dim mpeg1 = version = 3
                Dim kbps = If(mpeg1, {0, 32, 40, 48, 56, 64, 80, 96, 112, 128, 160, 192, 224, 256, 320}, {0, 8, 16, 24, 32, 40, 48, 56, 64, 80, 96, 112, 128, 144, 160})(bitrateIndex)
                Dim sampleRate = {44100, 48000, 32000}(rateIndex) / If(mpeg1, 1, If(version = 2, 2, 4))
                Dim mono = (b(i + 3) >> 6) = 3
                Dim x = i + 4 + If(mpeg1, If(mono, 17, 32), If(mono, 9, 17))
                If x + 12 <= b.Length AndAlso {"Xing", "Info"}.Contains(Text.Encoding.ASCII.GetString(b, x, 4)) AndAlso (b(x + 7) And 1) = 1 Then
                    Dim frames = CLng(b(x + 8)) << 24 Or CLng(b(x + 9)) << 16 Or CLng(b(x + 10)) << 8 Or b(x + 11)
                    Return frames * If(mpeg1, 1152, 576) / sampleRate
                End If
                Return (b.Length - i) * 8 / (kbps * 1000)
            End If
            i += 1
        Loop
        Return 0
    End Function
End Class
