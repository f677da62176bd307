' Lets the user choose a test language, paragraph length, paragraph, duration and practice
' options, then saves the choices to My.Settings and opens the typing form. Load fills the combo
' boxes and applies fixed defaults for each exam named in My.Settings.chooseYourExam. Choosing a
' language runs fetchParagraphs, which lists .txt files from the language/length folder and the
' matching "User Input Paragraph" folder. Selecting the first entry then loads and normalises the
' paragraph text. Activation is checked on each use by comparing My.Settings.activated with
' examSelection.getKey for the stored machine id; without a match, built-in resource paragraphs
' replace the files and the input and edit buttons stay disabled.
Imports System.IO
Imports System.Text.RegularExpressions
Imports System.Security.Cryptography
Imports System.Text

Public Class typingOption

    Dim appName As String = My.Resources.Resources.application_name
    ''' <summary>
    ''' Relative folder path built by fetchParagraphs, for example "Hindi\Medium Paragraph". It
    ''' stays unset until the first fetch, which the length handler relies on.
    ''' </summary>
    Dim language As String
    ''' <summary>
    ''' Raw language text from testLanguageCB. It chooses the user-input folder and the built-in
    ''' paragraph, and it is saved as ParaType.
    ''' </summary>
    Dim testLanguage As String
    Public selectedParagraph, paragraphContent, user_name, duration As String
    Dim machineId As String
    Dim paraName As String
    Dim keyboardLayout
    Dim paragraphFormatter As New ParagraphFormatting

#Region "Load Form"
    ''' <summary>
    ''' The length items are added and selected before any exam branch sets
    ''' testLanguageCB.SelectedIndex, because that assignment triggers fetchParagraphs, which needs
    ''' a length folder name.
    ''' </summary>
    Private Sub typingOption_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.Text = appName
        applicationName.Text = appName
        developerAddress.Text = My.Resources.Resources.developer_name & My.Resources.Resources.mobile

        If My.Settings.osName = "Windows 7" Then
            keyboardLayout = New RemingtonKeyboard()
        Else
            keyboardLayout = New RemingtonKeyboardWindows10()
        End If

        ' Counts each time this form loads; the total is shown in applicationUsed.
        My.Settings.count += 1

        applicationUsed.Text = "Application Used : " & My.Settings.count & " times."
        machineId = My.Settings.systemId

        If My.Settings.activated = examSelection.getKey(machineId) Then
            notActivatedMessage.Visible = False
        End If

        inputPara.Enabled = My.Settings.activated = examSelection.getKey(machineId)
        editPara.Enabled = My.Settings.activated = examSelection.getKey(machineId)

        durationCB.Items.Add("1 Minute")
        durationCB.Items.Add("2 Minute")
        durationCB.Items.Add("5 Minute")
        durationCB.Items.Add("10 Minute")
        durationCB.Items.Add("15 Minute")
        durationCB.Items.Add("20 Minute")
        durationCB.Items.Add("30 Minute")
        ' Index 3 is "10 Minute". Some exam branches below override it.
        durationCB.SelectedIndex = 3

        paragraphTypeShortLong.Items.Add("Short (100-300 words).")
        paragraphTypeShortLong.Items.Add("Medium (300-450 words).")
        paragraphTypeShortLong.Items.Add("Long (450+ words).")
        ' Index 1 is Medium. Its change handler skips fetching here because language is still
        ' unset.
        paragraphTypeShortLong.SelectedIndex = 1

        ' Saved preferences are applied first. Each recognised exam branch below then overwrites
        ' them, so they survive only for an unmatched exam name.
        highlighterCB.Checked = My.Settings.highlighter
        autoscrollCB.Checked = My.Settings.autoScroll
        backspaceCB.Checked = My.Settings.backspace
        wordLimitTB.Text = My.Settings.wordLimit
        username.Text = My.Settings.defaultUserName


        ' Each branch fills the exam's language list and forces its defaults. Setting
        ' testLanguageCB.SelectedIndex fires fetchParagraphs, which also selects and loads the
        ' first paragraph.
        If My.Settings.chooseYourExam = "MP High Court" Then
            testLanguageCB.Items.Add("English Court Matter")
            testLanguageCB.Items.Add("Hindi Court Matter")
            testLanguageCB.SelectedIndex = 1
            durationCB.SelectedIndex = 3
            highlighterCB.Checked = True
            autoscrollCB.Checked = True
            backspaceCB.Checked = True
            wordLimitTB.Text = 350
            My.Settings.wordLimit = 350

        ElseIf My.Settings.chooseYourExam = "MP CPCT" Then
            testLanguageCB.Items.Add("English")
            testLanguageCB.Items.Add("Hindi")
            ' Index 4 selects "15 Minute" for this exam.
            durationCB.SelectedIndex = 4
            testLanguageCB.SelectedIndex = 1
            highlighterCB.Checked = True
            autoscrollCB.Checked = True
            backspaceCB.Checked = True
            wordLimitTB.Text = 450
            My.Settings.wordLimit = 450


        ElseIf My.Settings.chooseYourExam = "RRB NTPC" Then
            testLanguageCB.Items.Add("English")
            testLanguageCB.Items.Add("Hindi Krutidev")
            testLanguageCB.Items.Add("Hindi Remington Gail")
            durationCB.SelectedIndex = 3
            testLanguageCB.SelectedIndex = 0
            highlighterCB.Checked = False
            autoscrollCB.Checked = False
            backspaceCB.Checked = False
            wordLimitTB.Text = 300
            My.Settings.wordLimit = 300

        ElseIf My.Settings.chooseYourExam = "SSC" Then
            testLanguageCB.Items.Add("English")
            testLanguageCB.Items.Add("Hindi Krutidev")
            testLanguageCB.Items.Add("Hindi Remington Gail")
            durationCB.SelectedIndex = 3
            testLanguageCB.SelectedIndex = 0
            highlighterCB.Checked = False
            autoscrollCB.Checked = False
            backspaceCB.Checked = False
            wordLimitTB.Text = 300
            My.Settings.wordLimit = 300

        ElseIf My.Settings.chooseYourExam = "Other Exams" Then
            testLanguageCB.Items.Add("English")
            testLanguageCB.Items.Add("Hindi")
            testLanguageCB.Items.Add("Hindi Krutidev")
            durationCB.SelectedIndex = 3
            testLanguageCB.SelectedIndex = 1
            highlighterCB.Checked = True
            autoscrollCB.Checked = True
            backspaceCB.Checked = True
            ' A word limit of 0 turns off truncation in startTest_Click_1.
            wordLimitTB.Text = 0
            My.Settings.wordLimit = 0

        End If

        'Night Mode Enable And Disabled
        Me.BackColor = If(My.Settings.nightMode = True, Color.Black, Color.WhiteSmoke)
        Me.ForeColor = If(My.Settings.nightMode = True, Color.WhiteSmoke, Color.Black)
        activateSoftware.ForeColor = If(My.Settings.nightMode = True, Color.Black, Color.Black)
        startTest.ForeColor = If(My.Settings.nightMode = True, Color.Black, Color.Black)
        settingsButton.ForeColor = If(My.Settings.nightMode = True, Color.Black, Color.Black)
        inputPara.ForeColor = If(My.Settings.nightMode = True, Color.Black, Color.Black)
        editPara.ForeColor = If(My.Settings.nightMode = True, Color.Black, Color.Black)
        username.BackColor = If(My.Settings.nightMode = True, Color.Black, Color.WhiteSmoke)
        username.ForeColor = If(My.Settings.nightMode = True, Color.DarkGray, Color.Black)

    End Sub
#End Region

#Region "ComboBox and Button Click Event"
    Private Sub testLanguageCB_SelectedIndexChanged_1(sender As Object, e As EventArgs) Handles testLanguageCB.SelectedIndexChanged
        fetchParagraphs()
    End Sub


    ''' <summary>
    ''' With activation, only the first line of "&lt;language&gt;\&lt;name&gt;.txt" is read and then
    ''' decrypted. If decryption throws, the raw line is kept as plain text. If the file can't be
    ''' opened, the name is tried under "User Input Paragraph". User entries already carry their
    ''' subfolder, such as "Hindi\My Para", so that path resolves to "User Input Paragraph\Hindi\My
    ''' Para.txt".
    ''' </summary>
    Private Sub selectParagraphCB_SelectedIndexChanged_1(sender As Object, e As EventArgs) Handles selectParagraphCB.SelectedIndexChanged

        selectedParagraph = selectParagraphCB.SelectedItem

        If My.Settings.activated = examSelection.getKey(machineId) Then
            Dim fileRead As StreamReader
            Try
                fileRead = New StreamReader(Me.language & "\" & Me.selectedParagraph & ".txt")
                paragraphContent = fileRead.ReadLine()
                fileRead.Close()
                Try
                    paragraphContent = passwordDecrypt(Me.language & "\" & Me.selectedParagraph & ".txt", paragraphContent, "key")
                Catch ex As Exception

                End Try
            Catch ex As Exception
                Try
                    fileRead = New StreamReader("User Input Paragraph\" & Me.selectedParagraph & ".txt")
                    paragraphContent = fileRead.ReadLine()
                    fileRead.Close()
                Catch ex1 As Exception
                    MessageBox.Show("File doesn't exist.")
                End Try

            End Try
        Else
            ' Without activation the selected file is ignored and a built-in resource is used for
            ' each language. "Hindi" and "Hindi Remington Gail" share the Remington paragraph.
            If Me.testLanguage = "English" Then
                paragraphContent = My.Resources.englishDefaultParagraph
            ElseIf Me.testLanguage = "English Court Matter" Then
                paragraphContent = My.Resources.englishCourtDefaultParagraph

            ElseIf Me.testLanguage = "Hindi" Then
                paragraphContent = My.Resources.remingtonDefaultParagraph

            ElseIf Me.testLanguage = "Hindi Court Matter" Then
                paragraphContent = My.Resources.hindiCourtDefaultParagraph

            ElseIf Me.testLanguage = "Hindi Krutidev" Then
                paragraphContent = My.Resources.krutidevDefaultParagraph

            ElseIf Me.testLanguage = "Hindi Remington Gail" Then
                paragraphContent = My.Resources.remingtonDefaultParagraph

            End If

        End If
        paragraphContent = paragraphFormatter.removeSpecialCharacters(paragraphContent)

        'This portion of code used to remove unwanted white spaces and enter sign.
        Dim greenFontString As String = paragraphContent
        ' Line breaks become spaces, then space runs collapse, longest first. For example, 12
        ' spaces lose 10 to leave 3, and the Space(3) pass makes 1. Single spacing matters because
        ' startTest_Click_1 counts words by splitting on one space.
        greenFontString = Regex.Replace(greenFontString, "[\r\n]+", " ")
        greenFontString = Replace(greenFontString, Space(10), Space(1))
        greenFontString = Replace(greenFontString, Space(9), Space(1))
        greenFontString = Replace(greenFontString, Space(8), Space(1))
        greenFontString = Replace(greenFontString, Space(7), Space(1))
        greenFontString = Replace(greenFontString, Space(6), Space(1))
        greenFontString = Replace(greenFontString, Space(5), Space(1))
        greenFontString = Replace(greenFontString, Space(4), Space(1))
        greenFontString = Replace(greenFontString, Space(3), Space(1))
        greenFontString = Replace(greenFontString, Space(2), Space(1))
        paragraphContent = greenFontString
    End Sub

    ''' <summary>
    ''' Runs after a paragraph is loaded, since it reads and truncates paragraphContent. Any
    ''' exception is shown in full and the form stays open.
    ''' </summary>
    Private Sub startTest_Click_1(sender As Object, e As EventArgs) Handles startTest.Click
        Try

            user_name = username.Text
            duration = durationCB.SelectedItem

            My.Settings.ParaType = testLanguage
            My.Settings.duration = duration
            My.Settings.userName = user_name
            My.Settings.highlighter = highlighterCB.Checked
            My.Settings.autoScroll = autoscrollCB.Checked
            My.Settings.backspace = backspaceCB.Checked
            My.Settings.backspaceTypeSpecial = backspaceTypeSpecial.Checked
            My.Settings.backspaceTypeCurrentBackspaceNotCount = backspaceTypeCurrentBkSpcNotCount.Checked

            ' An empty box means no limit. Otherwise the text is converted to the numeric setting;
            ' the KeyPress filter keeps it to at most three digits.
            If wordLimitTB.Text.Trim() = "" Then
                My.Settings.wordLimit = 0
            Else
                My.Settings.wordLimit = wordLimitTB.Text
            End If

            ' The split count is the word count. Example: with "a b c d" and a limit of 2, there
            ' are 4 parts, the 2nd space is at index 3, and Substring(0, 3) gives "a b".
            If My.Settings.wordLimit <> 0 And My.Settings.wordLimit < paragraphContent.Split(New Char() {" "c}).Length Then
                Dim nthIndexSpace As Integer = getNthIndexStringFunc(paragraphContent, " ", My.Settings.wordLimit)
                paragraphContent = paragraphContent.Substring(0, nthIndexSpace)
            End If

            My.Settings.paragraphContent = paragraphContent

            ' Without activation, the stored paragraph name is fixed at "Para-01" whatever was
            ' chosen.
            If My.Settings.activated <> examSelection.getKey(machineId) Then
                MessageBox.Show("Software not activated. only one paragraph will open.")
                My.Settings.paraName = "Para-01"
            Else
                My.Settings.paraName = selectedParagraph
            End If

            ' RRB NTPC and SSC use their own typing form; every other exam uses typingForm. This
            ' form closes after opening either one.
            If My.Settings.chooseYourExam = "RRB NTPC" Or My.Settings.chooseYourExam = "SSC" Then
                openForm(rrbNtpcTypingForm)
            Else
                openForm(typingForm)
            End If

            Me.Close()

        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
    End Sub

    Private Sub activateSoftware_Click(sender As Object, e As EventArgs) Handles activateSoftware.Click
        ' When already activated, the stored validity date is decrypted for display instead of
        ' opening the activation form.
        If My.Settings.activated = examSelection.getKey(machineId) Then
            MessageBox.Show("Already Activated. Valid Till : " & EncryptionDecrytion.decryptValidTill(My.Settings.validTill))
            Return
        End If
        openForm(activationForm)
    End Sub

    Private Sub inputPara_Click(sender As Object, e As EventArgs) Handles inputPara.Click
        openForm(inputParagraph)
    End Sub
    Private Sub editPara_Click(sender As Object, e As EventArgs) Handles editPara.Click
        openForm(editParagraph)
    End Sub

    ''' <summary>
    ''' Returns the text before the first "(" minus one more character, usually the separating
    ''' space. For example, "Para-01 (Hindi)" gives "Para-01". The input must contain "(" or
    ''' indexing runs past the end.
    ''' </summary>
    Private Function findParaNameInString(val As String) As String
        Dim paraName As String
        Dim i As Integer = 0
        While val(i) <> "("
            i += 1
        End While
        paraName = val.Substring(0, i - 1)
        Return paraName
    End Function

#End Region

#Region "Menu Bar Specific Click Events"

    Private Sub settingsButton_Click(sender As Object, e As EventArgs) Handles settingsButton.Click
        openForm(setting)
    End Sub

    Private Sub payNowButton_Click(sender As Object, e As EventArgs) Handles payNowButton.Click
        openForm(activateSoftwareForm)
    End Sub

    Private Sub helpButton_Click(sender As Object, e As EventArgs) Handles helpButton.Click
        openForm(helpForm)
    End Sub
#End Region

    ''' <summary>
    ''' Searches installed font families for the exact name "Kruti Dev 010". If it is not found, the
    ''' user is asked whether to install it. Yes hands KrutiDev.ttf in the working directory to the
    ''' shell to open with its associated program.
    ''' </summary>
    Public Function checkKrutidevFontInstalled() As Boolean
        Dim InstalledFontsCollection As New System.Drawing.Text.InstalledFontCollection
        Dim myFont As String = "Kruti Dev 010"
        Dim iCount As Integer = 0
        Dim myFontFound As Boolean = False
        For Each FF As FontFamily In InstalledFontsCollection.Families()
            If FF.Name = myFont Then
                myFontFound = True
                Return True
            End If
            iCount += 1
        Next
        If myFontFound = False Then
            Dim result As DialogResult = MessageBox.Show("Krutidev 010 Font is not installed in your system. Click Yes to install it.", "Krutidev 010 Install", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
            If result = DialogResult.Yes Then
                Process.Start("KrutiDev.ttf")

            Else
                MessageBox.Show("Krutidev Font will not be visible as you didn't installed Krutidev 010 font in your system. Click Yes to install Krutidev 010 in your system.")
            End If

        End If

        Return True

    End Function

    ''' <summary>
    ''' Reverses Base64 text into a UTF-16 string with AES. Spaces are turned back into "+" first,
    ''' since Base64 text can lose its plus signs. A bad Base64 string or a wrong key throws, which
    ''' the paragraph loader catches.
    ''' </summary>
    Public Shared Function passwordDecrypt(fileName As String, ByVal cryptTxt As String, ByVal key As String) As String
        cryptTxt = cryptTxt.Replace(" ", "+")
        Dim bytesToBeDecrypted() As Byte = Convert.FromBase64String(cryptTxt)

        Using encryptor = Aes.Create()
            ' Static salt
            Dim pdb As New Rfc2898DeriveBytes(key, New Byte() {&H0, &H0, &H0, &H0, &H0, &H0, _
                    &H0, &H0, &H0, &H0, &H0, &H0, &H0})
            ' The key and IV come from one Rfc2898DeriveBytes stream, so call order matters: the
            ' key takes the first 32 bytes and the IV the next 16.
            encryptor.Key = pdb.GetBytes(32)
            encryptor.IV = pdb.GetBytes(16)

            ' this is the output stream to decrypt
            Using ms As New MemoryStream()
                Using cs As New CryptoStream(ms, encryptor.CreateDecryptor(), CryptoStreamMode.Write)
                    cs.Write(bytesToBeDecrypted, 0, bytesToBeDecrypted.Length)
                    ' Closing the CryptoStream flushes the final block and removes padding. It
                    ' must happen before ms.ToArray, or the tail of the text would be missing.
                    cs.Close()
                End Using
                cryptTxt = Encoding.Unicode.GetString(ms.ToArray())
            End Using
        End Using

        Return cryptTxt
    End Function

    ''' <summary>
    ''' Returns the index of the nth occurrence of key, each search starting one past the previous
    ''' hit. It returns -1 when there are fewer than n matches, or when n is 0 or less because the
    ''' loop never runs. Example: "a b c" with " " and n = 2 finds 1, then 3.
    ''' </summary>
    Public Function getNthIndexStringFunc(realString As String, key As String, n As Integer) As Integer
        Dim aChar As Integer = (-1)
        For i = 1 To n
            aChar = realString.IndexOf(key, aChar + 1)
            If aChar = (-1) Then Return aChar
        Next
        Return aChar
    End Function

    Private Sub wordLimitTB_KeyPress(sender As Object, e As KeyPressEventArgs) Handles wordLimitTB.KeyPress
        ' Backspace always passes. Any other key is accepted only if it is a digit and the box
        ' holds fewer than 3 characters, so typed limits stay within 0 to 999.
        If Not e.KeyChar = Convert.ToChar(Keys.Back) Then
            If Me.wordLimitTB.Text.Length < 3 And (e.KeyChar = Convert.ToChar(Keys.Back) Or e.KeyChar = "0" Or e.KeyChar = "1" Or e.KeyChar = "2" Or e.KeyChar = "3" Or e.KeyChar = "4" Or e.KeyChar = "5" Or e.KeyChar = "6" Or e.KeyChar = "7" Or e.KeyChar = "8" Or e.KeyChar = "9") Then
            Else
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' The backspace mode radios are usable only while backspace is allowed. On re-enabling, their
    ''' saved choices are restored. This also runs during Load whenever the restored or exam value
    ''' changes the check state.
    ''' </summary>
    Private Sub backspaceCB_CheckedChanged(sender As Object, e As EventArgs) Handles backspaceCB.CheckedChanged
        If Not backspaceCB.Checked Then
            backspaceTypeNormal.Enabled = False
            backspaceTypeSpecial.Enabled = False
            backspaceTypeCurrentBkSpcNotCount.Enabled = False
        Else
            backspaceTypeNormal.Enabled = True
            backspaceTypeSpecial.Enabled = True
            backspaceTypeCurrentBkSpcNotCount.Enabled = True

            backspaceTypeNormal.Checked = Not My.Settings.backspaceTypeSpecial
            backspaceTypeSpecial.Checked = My.Settings.backspaceTypeSpecial
            backspaceTypeCurrentBkSpcNotCount.Checked = My.Settings.backspaceTypeCurrentBackspaceNotCount
        End If
    End Sub

#Region "Fetching paragraph based on selection"
    ''' <summary>
    ''' Lists paragraph names for the current language and length, then appends user-input
    ''' paragraphs. It selects the first entry, which triggers loading its text.
    ''' </summary>
    Private Sub fetchParagraphs()
        Me.language = testLanguageCB.SelectedItem
        Me.testLanguage = Me.language

        ' Remington Gail has no folder of its own, so it reads the Hindi files.
        If Me.language = "Hindi Remington Gail" Then
            Me.language = "Hindi"
        End If

        ' Example: "Hindi" with Medium selected gives "Hindi\Medium Paragraph". With no length
        ' selected, the suffix is empty and the path is just the language.
        Me.language = Path.Combine(Me.language, paraTypeShortMediumLong())

        ' Directory.GetFiles returns paths prefixed with the given folder. Skipping that prefix
        ' and the separator, then dropping ".txt", leaves the bare name, for example "Para-01".
        Dim indexCount As Integer = language.Length + 1

        Dim pFileNames() As String

        Try
            ' A missing or unreadable folder gives an empty list, not an error.
            pFileNames = Directory.GetFiles(language)
        Catch ex As Exception
            pFileNames = New String() {}
        End Try

        Dim index As Integer = 0

        selectParagraphCB.Items.Clear()
        While index < pFileNames.Length
            If pFileNames(index).EndsWith(".txt") Then
                Me.paraName = pFileNames(index).Substring(indexCount, pFileNames(index).Length - indexCount - 4)
                selectParagraphCB.Items.Add(paraName)
                index += 1
            Else
                index += 1
            End If
        End While


        ' User Input paragraph.

        Dim userInputHindiFileName As String
        Dim indexUserInputHindiFileName As Integer
        Dim hindiFilesNames() As String

        userInputHindiFileName = "User Input Paragraph"
        ' Only the base folder plus separator is skipped here, so each name keeps its language
        ' subfolder. The loader needs that subfolder to rebuild the path.
        indexUserInputHindiFileName = userInputHindiFileName.Length + 1

        hindiFilesNames = New String() {}

        Try


            ' English languages read the English folder and both Hindi options read the Hindi
            ' folder. Any other language reads the Hindi Krutidev folder.
            If Me.testLanguage = "Hindi" Or Me.testLanguage = "Hindi Court Matter" Then
                If My.Computer.FileSystem.DirectoryExists(Path.Combine(userInputHindiFileName, "Hindi")) Then
                    hindiFilesNames = Directory.GetFiles(Path.Combine(userInputHindiFileName, "Hindi"))
                End If

            ElseIf Me.testLanguage = "English" Or Me.testLanguage = "English Court Matter" Then
                If My.Computer.FileSystem.DirectoryExists(Path.Combine(userInputHindiFileName, "English")) Then
                    hindiFilesNames = Directory.GetFiles(Path.Combine(userInputHindiFileName, "English"))
                End If

            Else
                If My.Computer.FileSystem.DirectoryExists(Path.Combine(userInputHindiFileName, "Hindi Krutidev")) Then
                    hindiFilesNames = Directory.GetFiles(Path.Combine(userInputHindiFileName, "Hindi Krutidev"))
                End If
            End If
        Catch ex As Exception

        End Try

        Dim indexHindiUserParagraph As Integer = 0
        While indexHindiUserParagraph < hindiFilesNames.Length
            If hindiFilesNames(indexHindiUserParagraph).EndsWith(".txt") Then
                Me.paraName = hindiFilesNames(indexHindiUserParagraph).Substring(indexUserInputHindiFileName, hindiFilesNames(indexHindiUserParagraph).Length - indexUserInputHindiFileName - 4)
                selectParagraphCB.Items.Add(paraName)
                indexHindiUserParagraph += 1
            Else
                indexHindiUserParagraph += 1
            End If
        End While

        ' With no files, nothing is selected, and the previously loaded paragraphContent and
        ' selectedParagraph stay as they were.
        If selectParagraphCB.Items.Count > 0 Then
            selectParagraphCB.SelectedIndex = 0
        End If

    End Sub
#End Region


    Private Sub paragraphTypeShortLong_SelectedIndexChanged(sender As Object, e As EventArgs) Handles paragraphTypeShortLong.SelectedIndexChanged
        ' Skips the fetch until a language has been fetched once. This covers the selection made
        ' during Load, before the exam branch runs.
        If language <> "" Then
            fetchParagraphs()
        End If
    End Sub

    ''' <summary>
    ''' Maps the length combo index to its folder name. Any other index, including -1 for no
    ''' selection, gives an empty string.
    ''' </summary>
    Private Function paraTypeShortMediumLong() As String
        If paragraphTypeShortLong.SelectedIndex = 0 Then
            Return "Short Paragraph"
        ElseIf paragraphTypeShortLong.SelectedIndex = 1 Then
            Return "Medium Paragraph"
        ElseIf paragraphTypeShortLong.SelectedIndex = 2 Then
            Return "Long Paragraph"
        End If
        Return ""
    End Function

End Class
