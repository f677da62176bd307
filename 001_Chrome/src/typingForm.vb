Imports System.Text.RegularExpressions

''' <summary>
''' Runs a timed typing test. The paragraph's words are found once on load, each text change moves
''' the highlight, and a timer counts down from the start time. submitTest puts the typed text and
''' the time taken into settings, then opens typingResponse.
''' </summary>
Public Class typingForm

    ''' <summary>
    ''' Late bound: both keyboard classes are called through the same two method names.
    ''' </summary>
    Dim keyboardLayout
    Dim hindi As Boolean
    ''' <summary>
    ''' Each run of non-space characters in the paragraph, with its index and length, used to select
    ''' that word in the paragraph box.
    ''' </summary>
    Dim words As MatchCollection
    ''' <summary>
    ''' Index of the last highlighted word; -1 means none yet, so the first highlightWord call
    ''' always moves.
    ''' </summary>
    Dim wordIndex As Integer = -1
    Dim totalSeconds, timeLeft As Integer
    Dim startTime As Date
    ''' <summary>
    ''' Set by the first submitTest, so a timer tick and a click cannot both submit.
    ''' </summary>
    Dim finished As Boolean = False

    Private Sub typingForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = My.Resources.application_name

        ' Any other osName, including an empty one, gets the Windows 10 layout.
        If My.Settings.osName = "Windows 7" Then
            keyboardLayout = New RemingtonKeyboard
        Else
            keyboardLayout = New RemingtonKeyboardWindows10
        End If

        Me.BackColor = If(Not My.Settings.nightMode, Color.WhiteSmoke, Color.Black)
        Me.ForeColor = If(Not My.Settings.nightMode, Color.Black, Color.WhiteSmoke)
        paragraph.BackColor = Me.BackColor
        paragraph.ForeColor = If(Not My.Settings.nightMode, Color.Black, Color.DarkGray)
        typingBox.BackColor = Me.BackColor
        typingBox.ForeColor = paragraph.ForeColor

        Dim fontName As String = My.Settings.fontName
        ' Krutidev text always uses Kruti Dev 010, whatever fontName holds.
        If My.Settings.ParaType = "Hindi Krutidev" Then
            typingOption.checkKrutidevFontInstalled()
            fontName = "Kruti Dev 010"
        End If
        paragraph.Font = New Font(fontName, CType(My.Settings.englishFontSize, Single), FontStyle.Regular)
        typingBox.Font = paragraph.Font
        paragraph.Text = My.Settings.paragraphContent
        words = Regex.Matches(paragraph.Text, "\S+")

        ' Only these three types show the inbuilt Remington box; Hindi Krutidev does not.
        hindi = My.Settings.ParaType = "Hindi" Or My.Settings.ParaType = "Hindi Court Matter" Or My.Settings.ParaType = "Hindi Remington Gail"
        inbuiltRemington.Visible = hindi
        inbuiltRemington.Checked = My.Settings.inbuiltRemington

        userName.Text = "Name : " & My.Settings.userName
        paraName.Text = "Paragraph : " & My.Settings.paraName
        ' Val reads the leading number, so "10 Min" gives 600 seconds; text with no number gives
        ' 0, and then the first tick submits the test.
        totalSeconds = Val(My.Settings.duration) * 60
        timeLeft = totalSeconds
        showTimeLeft()

        ' Reset here so the count covers only this test.
        My.Settings.backspaceCount = 0
        highlightWord()
        Me.ActiveControl = typingBox
        startTime = Now
        Timer1.Start()
    End Sub

    Private Sub showTimeLeft()
        ' For example, 605 seconds shows 10:05; the minutes are not zero-padded.
        timeLeftLabel.Text = "Time Left : " & timeLeft \ 60 & ":" & (timeLeft Mod 60).ToString("00")
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Counted from the start time, so ticks missed while the form is busy are not lost.
        timeLeft = Math.Max(0, totalSeconds - CInt(Math.Floor((Now - startTime).TotalSeconds)))
        showTimeLeft()
        If timeLeft <= 0 Then submitTest()
    End Sub

    Private Sub inbuiltRemington_CheckedChanged(sender As Object, e As EventArgs) Handles inbuiltRemington.CheckedChanged
        keyboardLayout.setRemingtonGailKeyboardValue(inbuiltRemington)
        typingBox.Focus()
    End Sub

    Private Sub typingBox_KeyDown(sender As Object, e As KeyEventArgs) Handles typingBox.KeyDown
        If e.KeyCode <> Keys.Back Then Return
        Dim caret As Integer = typingBox.SelectionStart
        Dim before As String = typingBox.Text.Substring(0, caret)
        ' Blocked when backspace is off, at the start of the box, or right after a space under the
        ' special type. This check must come before the count below, which reads caret - 1.
        If Not My.Settings.backspace Or before = "" Or (My.Settings.backspaceTypeSpecial And before.EndsWith(" ")) Then
            e.SuppressKeyPress = True
            Return
        End If
        ' A removed character with no space between it and the end belongs to the word being typed.
        If Not (My.Settings.backspaceTypeCurrentBackspaceNotCount And Not typingBox.Text.Substring(caret - 1).Contains(" ")) Then
            ' For example, with "cat do" and the caret at the end, the removed "o" is not counted;
            ' with "cat " the removed space is counted.
            My.Settings.backspaceCount += 1
        End If
    End Sub

    Private Sub typingBox_KeyPress(sender As Object, e As KeyPressEventArgs) Handles typingBox.KeyPress
        ' The keyboard class writes the converted text into the box itself for every printable key.
        If hindi And My.Settings.inbuiltRemington And e.KeyChar > " "c And AscW(e.KeyChar) < 127 Then
            keyboardLayout.convertIntoRemingtonKeyboard(e, typingBox)
            ' Handled stops the original key from being inserted as well.
            e.Handled = True
        End If
    End Sub

    Private Sub typingBox_TextChanged(sender As Object, e As EventArgs) Handles typingBox.TextChanged
        highlightWord()
    End Sub

    ' Marks the next word to type: the one after the completed words in the box.
    Private Sub highlightWord()
        ' Typed words are split on spaces only; "the cat" and "the cat " both give 2.
        Dim n As Integer = typingBox.Text.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries).Length
        ' Without a trailing space the last word is still being typed: "the cat" highlights index
        ' 1, while "the cat " highlights index 2.
        If n > 0 And Not typingBox.Text.EndsWith(" ") Then n -= 1
        ' Does nothing when the index has not moved or neither feature is on; wordIndex then keeps
        ' its old value.
        If n = wordIndex Or Not (My.Settings.highlighter Or My.Settings.autoScroll) Then Return
        ' Restores the previous word's normal colours; the bounds check covers -1 and an index
        ' past the last word.
        If wordIndex >= 0 And wordIndex < words.Count And My.Settings.highlighter Then
            paragraph.Select(words(wordIndex).Index, words(wordIndex).Length)
            paragraph.SelectionBackColor = paragraph.BackColor
            paragraph.SelectionColor = paragraph.ForeColor
        End If
        wordIndex = n
        ' Once typing goes past the paragraph's end, no word is selected.
        If n >= words.Count Then Return
        ' The word is selected even with the highlighter off, because ScrollToCaret scrolls to
        ' this selection.
        paragraph.Select(words(n).Index, words(n).Length)
        If My.Settings.highlighter Then
            paragraph.SelectionBackColor = Color.Yellow
            paragraph.SelectionColor = Color.Blue
        End If
        If My.Settings.autoScroll Then paragraph.ScrollToCaret()
    End Sub

    Private Sub submit_Click(sender As Object, e As EventArgs) Handles submit.Click
        submitTest()
    End Sub

    Private Sub submitTest()
        If finished Then Return
        finished = True
        Timer1.Stop()
        ' Uses timeLeft from the last tick, in whole seconds; for example, 3725 seconds taken
        ' gives 1 h, 2 min and 5 s.
        Dim taken As Integer = totalSeconds - timeLeft
        My.Settings.userResponse = typingBox.Text.Trim()
        My.Settings.hour = taken \ 3600
        My.Settings.min = (taken Mod 3600) \ 60
        My.Settings.sec = taken Mod 60
        ' typingResponse reads the settings when it is created, so it is opened last.
        UtilityMethods.openForm(typingResponse)
        Me.Close()
    End Sub
End Class
