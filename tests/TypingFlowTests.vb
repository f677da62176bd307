Imports System.Reflection
Imports Chrome
Imports Settings = Chrome.My.MySettings

''' <summary>
''' Each test here drives the real forms in order: the exam hub opens the test options, Start Test
''' opens a typing screen, and submitting or timing out opens the result. The forms read and write
''' the shared My.Settings, so every test sets the settings it depends on before it creates a form.
''' Dialogs.Messages collects the messages the forms show after Dialogs.Watch is called.
''' </summary>
Public Class TypingFlowTests
    Inherits FlowTest

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test starts from this unactivated state,
    ''' which limits the options form to its built-in paragraph.
    ''' </summary>
    Public Sub New()
        Settings.Default.systemId = "ABCDEFGHJKLM"
        Settings.Default.activated = "0"
        Settings.Default.osName = "Windows 7+"
    End Sub

    <Fact>
    Public Sub AnExamButtonOpensItsTestOptionsAndTheUserMessageShowsOnce()
        Dialogs.Watch()
        Settings.Default.messageToUser = "New paragraphs added."
        Settings.Default.showUserMessageDialog = True
        Dim hub As New examSelection
        hub.Show()
        ' Clicking an exam button records the exam, closes the hub and opens typingOption with
        ' that exam's preset, which for MP CPCT is Hindi, 15 Minute and 450 words.
        hub.mpCpct.PerformClick()
        Dim options As typingOption = Opened(Of typingOption)()
        Assert.True(hub.IsDisposed)
        Assert.Equal("MP CPCT", Settings.Default.chooseYourExam)
        Assert.Equal("Hindi|15 Minute|450", options.testLanguageCB.Text & "|" & options.durationCB.Text & "|" & options.wordLimitTB.Text)
        ' The hub is shown a second time, yet only one message is expected, so the user message
        ' shows on the first showing only.
        Call New examSelection().Show()
        Assert.Equal({"New paragraphs added."}, Dialogs.Messages)
    End Sub

    <Theory>
    <InlineData("MP High Court", "English Court Matter,Hindi Court Matter", "Hindi Court Matter|10 Minute|350", True)>
    <InlineData("MP CPCT", "English,Hindi", "Hindi|15 Minute|450", True)>
    <InlineData("RRB NTPC", "English,Hindi Krutidev,Hindi Remington Gail", "English|10 Minute|300", False)>
    <InlineData("SSC", "English,Hindi Krutidev,Hindi Remington Gail", "English|10 Minute|300", False)>
    <InlineData("Other Exams", "English,Hindi,Hindi Krutidev", "Hindi|10 Minute|0", True)>
    Public Sub EachExamPresetsTheTestOptions(exam As String, languages As String, preset As String, aids As Boolean)
        Settings.Default.chooseYourExam = exam
        Settings.Default.wordLimit = 77
        Settings.Default.highlighter = Not aids
        Settings.Default.autoScroll = Not aids
        Settings.Default.backspace = Not aids
        Dim options As New typingOption
        options.Show()
        Assert.Equal(languages, String.Join(",", options.testLanguageCB.Items.Cast(Of String)))
        Assert.Equal(preset, options.testLanguageCB.Text & "|" & options.durationCB.Text & "|" & options.wordLimitTB.Text)
        Assert.Equal(preset.Split("|"c)(2), CStr(Settings.Default.wordLimit))
        Assert.Equal({aids, aids, aids}, {options.highlighterCB.Checked, options.autoscrollCB.Checked, options.backspaceCB.Checked})
    End Sub

    <Theory>
    <InlineData("MP High Court", "English Court Matter", "This")>
    <InlineData("MP High Court", "Hindi Court Matter", "माननीय")>
    <InlineData("Other Exams", "English", "Regular")>
    <InlineData("Other Exams", "Hindi", "हमारे")>
    <InlineData("Other Exams", "Hindi Krutidev", "Hkkjr")>
    <InlineData("RRB NTPC", "Hindi Remington Gail", "हमारे")>
    Public Sub WithoutActivationEverySizeListsPara01ButTheBuiltInParagraphIsUsed(exam As String, language As String, firstWord As String)
        Settings.Default.chooseYourExam = exam
        Dim options As New typingOption
        options.Show()
        Assert.True(options.notActivatedMessage.Visible)
        Assert.False(options.inputPara.Enabled Or options.editPara.Enabled)
        options.testLanguageCB.SelectedItem = language
        For size = 0 To 2
            options.paragraphTypeShortLong.SelectedIndex = size
            Assert.Equal("Para-01", options.selectParagraphCB.SelectedItem)
            Assert.Equal(firstWord, options.paragraphContent.Split(" "c)(0))
        Next
    End Sub

    <Fact>
    Public Sub AFolderWithoutParagraphFilesListsNothing()
        Dim installed = Directory.GetCurrentDirectory()
        Dim folder = TempFolder()
        Directory.CreateDirectory(Path.Combine(folder, "English", "Medium Paragraph"))
        File.WriteAllText(Path.Combine(folder, "English", "Medium Paragraph", "notes.doc"), "")
        Settings.Default.chooseYourExam = "Other Exams"
        ' The current directory is process-wide, so it is restored and the temporary folder is
        ' deleted in Finally, even when an assert fails.
        Directory.SetCurrentDirectory(folder)
        Try
            Dim options As New typingOption
            options.Show()
            options.testLanguageCB.SelectedItem = "English"
            Assert.Empty(options.selectParagraphCB.Items)
        Finally
            Directory.SetCurrentDirectory(installed)
            Directory.Delete(folder, True)
        End Try
    End Sub

    <Theory>
    <InlineData("Other Exams", GetType(typingForm))>
    <InlineData("SSC", GetType(rrbNtpcTypingForm))>
    Public Sub StartTestCutsTheParagraphAtTheWordLimitAndOpensTheTypingScreen(exam As String, typingScreen As Type)
        Dialogs.Watch()
        Settings.Default.chooseYourExam = exam
        Dim options As New typingOption
        options.Show()
        options.testLanguageCB.SelectedItem = "English"
        options.durationCB.SelectedItem = "2 Minute"
        options.username.Text = "Ravi"
        options.wordLimitTB.Text = "5"
        options.startTest.PerformClick()
        Opened(typingScreen)
        Assert.True(options.IsDisposed)
        Assert.Equal({"Software not activated. only one paragraph will open."}, Dialogs.Messages)
        Assert.Equal("Regular practice is the only", Settings.Default.paragraphContent)
        Assert.Equal("English|2 Minute|Ravi|Para-01|5", String.Join("|", Settings.Default.ParaType, Settings.Default.duration, Settings.Default.userName, Settings.Default.paraName, Settings.Default.wordLimit))
    End Sub

    ''' <summary>
    ''' Builds a typing screen over a four-word paragraph with a one-minute test, which gives the
    ''' results below small, countable numbers.
    ''' </summary>
    Private Shared Function TypingScreen(paraType As String) As typingForm
        Settings.Default.ParaType = paraType
        Settings.Default.paragraphContent = "alpha beta gamma delta"
        Settings.Default.duration = "1 Minute"
        Settings.Default.inbuiltRemington = True
        Settings.Default.chooseYourExam = "Other Exams"
        Dim form As New typingForm
        form.Show()
        Return form
    End Function

    ''' <summary>
    ''' Calls the protected Control method named by keyEvent through reflection, so the box's
    ''' handlers receive the very args object. This lets the test read SuppressKeyPress or Handled
    ''' afterwards.
    ''' </summary>
    Private Shared Sub Press(box As Control, keyEvent As String, e As EventArgs)
        GetType(Control).GetMethod(keyEvent, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, {e})
    End Sub

    <Fact>
    Public Sub SubmittingTheTypedTextShowsTheResult()
        Dialogs.Watch()
        Dim form = TypingScreen("English")
        ' The trailing space is trimmed from the stored response. The words then compare as alpha
        ' and beta correct, gamme wrong and delta never typed, so the result is 2, 1 and 1.
        form.typingBox.Text = "alpha beta gamme "
        form.submit.PerformClick()
        Dim result As typingResponse = Opened(Of typingResponse)()
        Assert.True(form.IsDisposed)
        Assert.Equal("alpha beta gamme", Settings.Default.userResponse)
        Assert.Equal("2|1|1|0 min 0 sec.", String.Join("|", result.correctWord.Text, result.incorrectWord.Text, result.pendingWords.Text, result.timeTaken.Text))
    End Sub

    <Fact>
    Public Sub TheTestEndsByItselfWhenTheTimeRunsOut()
        Dialogs.Watch()
        Dim form = TypingScreen("English")
        form.typingBox.Text = "alpha beta"
        ' Moving the private start time back by a minute uses up the whole one-minute test, so the
        ' form submits on its own, with no click, and records a time of 1 min 0 sec.
        GetType(typingForm).GetField("startTime", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(form, Date.Now.AddMinutes(-1))
        Dim result As typingResponse = Opened(Of typingResponse)(5)
        Assert.True(form.IsDisposed)
        Assert.Equal("alpha beta|1 min 0 sec.", Settings.Default.userResponse & "|" & result.timeTaken.Text)
    End Sub

    <Theory>
    <InlineData(False, False, False, "ab c", True, 0)>
    <InlineData(True, False, False, "", True, 0)>
    <InlineData(True, False, False, "ab c", False, 1)>
    <InlineData(True, True, False, "ab ", True, 0)>
    <InlineData(True, False, True, "ab c", False, 0)>
    <InlineData(True, False, True, "ab ", False, 1)>
    Public Sub BackspaceFollowsItsSettings(allowed As Boolean, notAfterSpace As Boolean, currentWordNotCounted As Boolean, typed As String, refused As Boolean, counted As Integer)
        Settings.Default.backspace = allowed
        Settings.Default.backspaceTypeSpecial = notAfterSpace
        Settings.Default.backspaceTypeCurrentBackspaceNotCount = currentWordNotCounted
        Dim form = TypingScreen("English")
        form.typingBox.Text = typed
        ' The caret is placed at the end, because the backspace rules look at the character before
        ' it.
        form.typingBox.SelectionStart = typed.Length
        Dim e As New KeyEventArgs(Keys.Back)
        Press(form.typingBox, "OnKeyDown", e)
        Assert.Equal(refused, e.SuppressKeyPress)
        Assert.Equal(counted, Settings.Default.backspaceCount)
    End Sub

    <Theory>
    <InlineData("Hindi", "सरकार")>
    <InlineData("English", "")>
    Public Sub HindiKeysAreTypedThroughTheRemingtonKeyboard(paraType As String, typed As String)
        Dim form = TypingScreen(paraType)
        For Each c In "ljdkj"
            Dim e As New KeyPressEventArgs(c)
            Press(form.typingBox, "OnKeyPress", e)
            Assert.Equal(typed <> "", e.Handled)
        Next
        Assert.Equal(typed, form.typingBox.Text)
    End Sub
End Class
