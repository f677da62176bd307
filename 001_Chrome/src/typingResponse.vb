' Shows the result of a typing test. The load handler reads the stored paragraph and the user's
' typed response from settings and collapses the paragraph's whitespace. It then compares the two
' word by word, colouring each paragraph word in the rich text box and counting correct and
' incorrect words. From those counts and the stored hours, minutes and seconds it derives accuracy
' and gross and net words per minute, then clears the stored timer.
Imports System.Text.RegularExpressions

Public Class typingResponse

    Dim appName As String = My.Resources.application_name
    Dim paraContent As String = My.Settings.paragraphContent
    Dim crtWord As Integer = 0
    Dim incrtWord As Integer = 0
    ''' <summary>
    ''' These two fields hold the span of the current word in givenContent across loop iterations;
    ''' secondSpaceIndex becomes -1 once no space follows the current word.
    ''' </summary>
    Dim firstSpaceIndex As Integer = 0
    Dim secondSpaceIndex As Integer = 0
    ''' <summary>
    ''' Declared without a type, so its methods are resolved by name at run time and both keyboard
    ''' classes must provide them.
    ''' </summary>
    Dim keyboardLayout

    Private Sub typingResponse_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = appName
        applicationName.Text = appName
        developerAddress.Text = My.Resources.developer_name & My.Resources.mobile
        Dim word As String
        Dim userContentArray As String()
        Dim paraContentArray As String()

        'setting appropiate keyboard object
        If My.Settings.osName = "Windows 7" Then
            keyboardLayout = New RemingtonKeyboard
        Else
            keyboardLayout = New RemingtonKeyboardWindows10
        End If

        Me.BackColor = If(Not My.Settings.nightMode, Color.WhiteSmoke, Color.Black)
        Me.ForeColor = If(Not My.Settings.nightMode, Color.Black, Color.WhiteSmoke)

        input.ForeColor = If(Not My.Settings.nightMode, Color.Black, Color.Black)

        givenContent.BackColor = If(Not My.Settings.nightMode, Color.WhiteSmoke, Color.Black)
        givenContent.ForeColor = If(Not My.Settings.nightMode, Color.Black, Color.DarkGray)

        userResponse.BackColor = If(Not My.Settings.nightMode, Color.WhiteSmoke, Color.Black)
        userResponse.ForeColor = If(Not My.Settings.nightMode, Color.Black, Color.DarkGray)

        userName.Text = My.Settings.userName
        paraType.Text = My.Settings.ParaType
        paraName.Text = My.Settings.paraName
        duration.Text = My.Settings.duration
        backspaceCount.Text = My.Settings.backspaceCount
        timeTaken.Text = My.Settings.min & " min " & My.Settings.sec & " sec."
        keystrokeCount.Text = My.Settings.userResponse.Length
        userResponse.Text = My.Settings.userResponse

        'Replacing all spaces (which are greater than 1 with only 1 space so that none of bits of paragraph remains hidden)
        word = paraContent
        ' Line breaks become spaces, then runs of spaces are shrunk from longest to shortest so
        ' Split(" ") yields one entry per word; for example a run of 11 spaces becomes 2 after the
        ' Space(10) pass and 1 after the Space(2) pass.
        word = Regex.Replace(word, "[\r\n]+", " ")
        word = Replace(word, Space(10), Space(1))
        word = Replace(word, Space(9), Space(1))
        word = Replace(word, Space(8), Space(1))
        word = Replace(word, Space(7), Space(1))
        word = Replace(word, Space(6), Space(1))
        word = Replace(word, Space(5), Space(1))
        word = Replace(word, Space(4), Space(1))
        word = Replace(word, Space(3), Space(1))
        word = Replace(word, Space(2), Space(1))
        word = word.Trim()

        paraContent = word

        givenContent.Text = paraContent
        givenContent.Font = New Font(My.Settings.fontName, CType(My.Settings.englishFontSize, Single), FontStyle.Regular)
        userResponse.Font = New Font(My.Settings.fontName, CType(My.Settings.englishFontSize, Single), FontStyle.Regular)
        ' Words are compared by position, so an extra or missing word in the response shifts every
        ' later comparison.
        userContentArray = My.Settings.userResponse.Split(" ")
        paraContentArray = paraContent.Split(" ")
        ' Only the shorter array is walked; paragraph words past the typed ones stay uncoloured
        ' and are counted as pending.
        For wordNumber As Integer = 0 To whichIsLess(paraContentArray.Length, userContentArray.Length) - 1
            firstSpaceIndex = secondSpaceIndex
            ' For "ab cd ef": word 0 selects (0,2) "ab", word 1 selects (3,2) "cd", and word 2,
            ' where no space follows, selects (6,2) "ef". The first word starts at 0 with no +1
            ' because no space precedes it.
            secondSpaceIndex = givenContent.Text.IndexOf(" ", secondSpaceIndex + 1)

            If (wordNumber = 0) Then
                givenContent.Select(firstSpaceIndex, secondSpaceIndex)
            ElseIf (secondSpaceIndex = -1) Then
                givenContent.Select(firstSpaceIndex + 1, givenContent.Text.Length - firstSpaceIndex - 1)
            Else
                givenContent.Select(firstSpaceIndex + 1, secondSpaceIndex - firstSpaceIndex - 1)
            End If

            ' An exact match is tried first; otherwise words containing either marked character
            ' are reshaped by the keyboard object before comparing, and the rest go to
            ' checkWordCharacters. With the highlighter off, both outcomes are DarkGray.
            If (paraContentArray(wordNumber) = userContentArray(wordNumber)) Then
                givenContent.SelectionColor = If(Not My.Settings.highlighter, Color.DarkGray, Color.Green)
                crtWord += 1
                Continue For
            End If

            If paraContentArray(wordNumber).Contains(My.Resources.daKeNeecheBindi) Or paraContentArray(wordNumber).Contains(My.Resources.dhaKeNeecheBindi) Then
                Dim adjustedWord = keyboardLayout.adjust_Da_Ke_Neeche_Ki_Bindi_Dha_Ke_Neeche_Ki_Bindi(paraContentArray(wordNumber))
                If (adjustedWord = userContentArray(wordNumber)) Then
                    givenContent.SelectionColor = If(Not My.Settings.highlighter, Color.DarkGray, Color.Green)
                    crtWord += 1
                Else
                    givenContent.SelectionColor = If(Not My.Settings.highlighter, Color.DarkGray, Color.Red)
                    incrtWord += 1
                End If
            Else
                If (keyboardLayout.checkWordCharacters(paraContentArray(wordNumber), userContentArray(wordNumber))) Then
                    givenContent.SelectionColor = If(Not My.Settings.highlighter, Color.DarkGray, Color.Green)
                    crtWord += 1
                Else
                    givenContent.SelectionColor = If(Not My.Settings.highlighter, Color.DarkGray, Color.Red)
                    incrtWord += 1
                End If
            End If
        Next

        ' When the paragraph has words left after the last compared one, that last word gets a
        ' background marking where typing stopped.
        If (secondSpaceIndex <> -1) Then
            givenContent.SelectionBackColor = If(Not My.Settings.highlighter, Color.Black, Color.Yellow)
        End If

        correctWord.Text = crtWord
        incorrectWord.Text = incrtWord

        ' For 50 paragraph words with 30 correct and 5 incorrect, 15 are pending.
        Dim totalWordsValue As Integer = givenContent.Text.Split(" ").Length
        totalWords.Text = totalWordsValue
        pendingWords.Text = totalWordsValue - crtWord - incrtWord

        ' Elapsed minutes are hour*60 + min + sec/60, so 0h 2m 30s gives 2.5. With 30 correct of
        ' 40 words that is 12 and 16 wpm, giving 75 %. Both rates are rounded before dividing, so
        ' the result can differ slightly from the plain ratio. Zero time or zero words gives a
        ' Double infinity or NaN, not an exception.
        Dim accuracyValue As Double = Math.Round(
                                    Math.Round(crtWord / (My.Settings.hour * 60 + My.Settings.min + My.Settings.sec / 60), 2) * 100 /
                                    Math.Round((crtWord + incrtWord) / (My.Settings.hour * 60 + My.Settings.min + My.Settings.sec / 60), 2), 2)
        accuracy.Text = accuracyValue & " %"

        ' Gross speed counts every compared word, while net speed below counts only correct ones.
        Dim grossSpeedValue As Double = Math.Round((crtWord + incrtWord) / (My.Settings.hour * 60 + My.Settings.min + My.Settings.sec / 60), 2)
        grossSpeed.Text = grossSpeedValue & " wpm."

        Dim netSpeedValue As Double = Math.Round(crtWord / (My.Settings.hour * 60 + My.Settings.min + My.Settings.sec / 60), 2)
        netSpeed.Text = netSpeedValue & " wpm."

        ' Only a message is shown; the result is still displayed and may still be submitted.
        If My.Settings.activated <> examSelection.getKey(My.Settings.systemId) Then
            MessageBox.Show("Software not activated.")
        End If

        If (My.Settings.chooseYourExam = "Live Test") Then
            SubmitTypingResultToFirebase.submitDataToServer(correctWord.Text, incorrectWord.Text, timeTaken.Text)
        End If

        ' The timer settings are cleared only after every figure above has read them.
        My.Settings.min = 0
        My.Settings.sec = 0
        My.Settings.hour = 0
    End Sub
    ''' <summary>
    ''' Returns the smaller length, or the second one when they are equal.
    ''' </summary>
    Private Function whichIsLess(paraContentArrayLength As Integer, userContentArrayLength As Integer) As Integer
        If paraContentArrayLength < userContentArrayLength Then
            Return paraContentArrayLength
        Else
            Return userContentArrayLength
        End If
    End Function

    ''' <summary>
    ''' This and the Button1 handler both open typingOption and close this form.
    ''' </summary>
    Private Sub input_Click_1(sender As Object, e As EventArgs) Handles input.Click
        UtilityMethods.openForm(typingOption)
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        UtilityMethods.openForm(typingOption)
        Me.Close()
    End Sub
End Class
