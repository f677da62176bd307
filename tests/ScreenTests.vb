Imports Chrome
Imports Settings = Chrome.My.MySettings

Public Class ScreenTests
    Inherits FlowTest

    <Fact>
    Public Sub SettingsAreSavedFromTheirControls()
        ' Each setting starts as the opposite of what its control will hold, so every saved value
        ' proves that its control was read.
        Dialogs.Watch()
        Settings.Default.highlighter = True
        Settings.Default.backspace = True
        Settings.Default.backspaceTypeSpecial = False
        Settings.Default.autoScroll = True
        Settings.Default.nightMode = False
        Settings.Default.defaultUserName = ""
        Settings.Default.wordLimit = 0
        Settings.Default.osName = "Windows 7+"
        Dim form As New setting
        form.Show()
        Try
            form.highlighter.Checked = False
            form.backspace.Checked = False
            form.backspaceTypeSpecial.Checked = True
            form.autoScroll.Checked = False
            form.nightMode.Checked = True
            form.defaultUserName.Text = "Meena"
            form.setWordLimit.Text = "250"
            ' Checking windows7 must save "Windows 7", which differs from the starting "Windows
            ' 7+".
            form.windows7.Checked = True
            form.saveSettings.PerformClick()
            Assert.Equal({"Settings saved successfully."}, Dialogs.Messages)
            Assert.Equal("False|False|True|False|True|Meena|250|Windows 7", String.Join("|", Settings.Default.highlighter, Settings.Default.backspace, Settings.Default.backspaceTypeSpecial,
                Settings.Default.autoScroll, Settings.Default.nightMode, Settings.Default.defaultUserName, Settings.Default.wordLimit, Settings.Default.osName))
            ' Pasted text passes the key filter; what is not a whole number means no limit.
            form.setWordLimit.Text = "ten"
            form.saveSettings.PerformClick()
            Assert.Equal(0, Settings.Default.wordLimit)
        Finally
            ' The Finally restores night mode, OS name and word limit after the second save.
            Settings.Default.nightMode = False
            Settings.Default.osName = "Windows 7+"
            Settings.Default.wordLimit = 0
        End Try
    End Sub

    <Fact>
    Public Sub ThePlansScreenListsSixPlans()
        Dim form As New activateSoftwareForm
        form.Show()
        ' Each row's cells are joined with "|"; the durations go 1, 2, 3, then 6, 12 and 24
        ' months.
        Assert.Equal({"1|199|1 Month|Buy Now", "2|299|2 Month|Buy Now", "3|399|3 Month|Buy Now", "4|499|6 Month|Buy Now", "5|599|12 Month|Buy Now", "6|799|24 Month|Buy Now"},
                     form.DataGridView1.Rows.Cast(Of DataGridViewRow)().Select(Function(r) String.Join("|", r.Cells.Cast(Of DataGridViewCell)().Select(Function(c) c.Value))))
    End Sub

    <Fact>
    Public Sub UserParagraphsAreSavedListedAndEdited()
        Dialogs.Watch()
        Settings.Default.systemId = "ABCDEFGHJKLM"
        Settings.Default.activated = "0"
        Settings.Default.chooseYourExam = "Other Exams"
        ' Whether the folder existed is recorded first, so the Finally deletes the whole tree only
        ' when this test created it, and otherwise only the saved file.
        Dim created = Not Directory.Exists("User Input Paragraph")
        Directory.CreateDirectory(Path.Combine("User Input Paragraph", "English"))
        Dim saved = Path.Combine("User Input Paragraph", "English", "My Para.txt")
        Try
            Dim input As New inputParagraph
            input.Show()
            input.languageCB.SelectedItem = "English"
            input.paragraphContent.Text = "first line" & vbCrLf & "second line"
            ' This first save has no name, so it shows the prompt and writes no file.
            input.saveParagraph.PerformClick()
            Assert.False(File.Exists(saved))
            ' The name is saved trimmed as "My Para", and the line break in the content becomes
            ' one space in the file.
            input.paragraphName.Text = " My Para "
            input.saveParagraph.PerformClick()
            Assert.Equal({"Please enter the paragraph name and the paragraph.", "Paragraph saved successfully."}, Dialogs.Messages)
            Assert.Equal("first line second line", File.ReadAllText(saved))

            Dim options As New typingOption
            options.Show()
            options.testLanguageCB.SelectedItem = "English"
            ' The list holds the built-in Para-01 and then each saved paragraph as its language
            ' folder plus its name without .txt.
            Assert.Equal({"Para-01", Path.Combine("English", "My Para")}, options.selectParagraphCB.Items.Cast(Of String)())

            Dim edit As New editParagraph
            edit.Show()
            edit.languageCB.SelectedItem = "English"
            edit.paragraphCB.SelectedItem = "My Para"
            ' Editing loads the saved file, and saving again joins the lines with a space.
            Assert.Equal("first line second line", edit.paragraphContent.Text)
            edit.paragraphContent.Text = "changed" & vbCrLf & "text"
            edit.saveParagraph.PerformClick()
            Assert.Equal("changed text", File.ReadAllText(saved))
        Finally
            If created Then Directory.Delete("User Input Paragraph", True) Else File.Delete(saved)
        End Try
    End Sub

    <Fact>
    Public Sub HelpShowsTheSteps()
        Dim form As New helpForm
        form.Show()
        ' The help text must have exactly 14 lines, starting with step 1.
        Assert.Equal(14, form.helpText.Lines.Length)
        Assert.StartsWith("1. Choose your exam", form.helpText.Text)
    End Sub
End Class
