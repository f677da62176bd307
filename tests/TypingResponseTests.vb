Imports Newtonsoft.Json.Linq
Imports Chrome
Imports Settings = Chrome.My.MySettings

''' <summary>
''' The Result helper fills the settings the result form reads, shows and closes it, and returns its
''' seven labels joined with "|" in the order correct, incorrect, pending, total, accuracy, gross
''' speed and net speed.
''' </summary>
Public Class TypingResponseTests
    ' The paragraph has पढ़ना as U+095D, the typed text as ढ + nukta.
    Shared ReadOnly Paragraph As String = "यह  प" & ChrW(&H95D) & "ना बहुत अच्छा है" & vbCrLf & "और हम सब यहाँ हैं"
    ''' <summary>
    ''' The eight typed words against the paragraph's ten: अछा and ओर are the two wrong ones, and
    ''' पढ़ना still counts as correct.
    ''' </summary>
    Const TwoWrong = "यह प" & ChrW(&H922) & ChrW(&H93C) & "ना बहुत अछा है ओर हम सब"

    Private Function Result(typed As String, min As Integer, sec As Integer) As String
        Settings.Default.paragraphContent = Paragraph
        Settings.Default.userResponse = typed
        Settings.Default.hour = 0
        Settings.Default.min = min
        Settings.Default.sec = sec
        Settings.Default.highlighter = True
        Settings.Default.osName = "Windows 7+"
        Settings.Default.systemId = "ABCDEFGHJKLM"
        Settings.Default.activated = "0"
        Dialogs.Watch()
        Dim form As New typingResponse
        form.Show()
        form.Close()
        ' Every call expects exactly the not-activated message, because the constructor state is
        ' not used here and the helper sets activation itself.
        Assert.Equal({"Software not activated."}, Dialogs.Messages)
        Return String.Join("|", {form.correctWord, form.incorrectWord, form.pendingWords, form.totalWords, form.accuracy, form.grossSpeed, form.netSpeed}.Select(Function(l) l.Text))
    End Function

    <Theory>
    <InlineData(TwoWrong, 2, 0, "6|2|2|10|75 %|4 wpm.|3 wpm.")>
    <InlineData("यह प" & ChrW(&H922) & ChrW(&H93C) & "ना बहुत अच्छा है और हम सब यहाँ हैं फिर भी", 1, 30, "10|0|0|10|100 %|6.67 wpm.|6.67 wpm.")>
    Public Sub CountsAndRatesCompareTypedWordsPairwise(typed As String, min As Integer, sec As Integer, expected As String)
        Settings.Default.chooseYourExam = "MP High Court"
        Assert.Equal(expected, Result(typed, min, sec))
    End Sub

    <Fact>
    Public Sub ALiveTestResultIsSubmitted()
        Settings.Default.chooseYourExam = "Live Test"
        Settings.Default.userIdFromDateTime = "010124101010"
        Settings.Default.fullName = "Live Tester"
        Try
            Using New WebStandIn(Path.GetTempPath())
                Result(TwoWrong, 2, 0)
            End Using
            Dim stored = JObject.Parse(File.ReadAllText("firebase-standin.json"))("LiveTestResult")("010124101010")
            ' The stored date is five and a half hours (330 minutes) ahead of UTC, and the result
            ' is stored under the userIdFromDateTime key.
            Assert.Equal("Live Tester|" & Date.UtcNow.AddMinutes(330).ToString("dd-MM-yyyy") & "|6|2|2 min 0 sec.",
                         String.Join("|", {"fullName", "date", "correctWord", "incorrectWord", "totalTimeTaken"}.Select(Function(k) stored(k).ToString())))
        Finally
            File.Delete("firebase-standin.json")
        End Try
    End Sub
End Class
