''' <summary>
''' Summarises a saved dictation when the form loads: it fills labels from app resources and saved
''' user settings, counts the words in the dictation text, and applies the saved night-mode colours
''' and font. Clicking submit passes examSelection to openForm and then closes this form.
''' </summary>
Public Class dictationResult
    Private appName As String = My.Resources.Resources.application_name
    Private Sub dictationResult_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Text = appName
        applicationName.Text = appName
        developerAddress.Text = My.Resources.Resources.developer_name & My.Resources.Resources.mobile
        ' Shows whatever text was last saved to userDictationContent, so that setting must be
        ' written before this form loads.
        dictationContent.Text = My.Settings.userDictationContent
        userName.Text = "Name : " & My.Settings.userName
        rollNo.Text = "Roll No : " & My.Settings.rollNo
        ' Counts the words between spaces and line breaks; empty text shows 0.
        totalWord.Text = "Total Word : " & dictationContent.Text.Split(New Char() {" "c, ControlChars.Cr, ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries).Length

        ' Night mode gives a black background with WhiteSmoke text. The dictation box instead uses
        ' DarkGray text, which is dimmer than the rest of the form.
        Me.BackColor = If(My.Settings.nightMode, Color.Black, Color.WhiteSmoke)
        Me.ForeColor = If(My.Settings.nightMode, Color.WhiteSmoke, Color.Black)
        dictationContent.BackColor = If(My.Settings.nightMode, Color.Black, Color.WhiteSmoke)
        dictationContent.ForeColor = If(My.Settings.nightMode, Color.DarkGray, Color.Black)
        submitDictation.ForeColor = If(My.Settings.nightMode, Color.Black, Color.Black)
        ' Replaces the designer font, and the size always comes from englishFontSize.
        dictationContent.Font = New Font(My.Settings.fontName, CSng(My.Settings.englishFontSize), FontStyle.Regular)
    End Sub

    Private Sub submitDictation_Click(sender As Object, e As EventArgs) Handles submitDictation.Click
        openForm(examSelection)
        Me.Close()
    End Sub
End Class
