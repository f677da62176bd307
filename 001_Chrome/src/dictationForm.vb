''' <summary>
''' Plays the dictation audio while the user types what they hear, then saves the typed text in
''' settings and hands over to dictationResult.
''' </summary>
Public Class dictationForm
    Private player As New WMPLib.WindowsMediaPlayer

    Private Sub dictationForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Text = My.Resources.application_name
        applicationName.Text = My.Resources.application_name
        durationLabel.Text = "Duration : " & My.Settings.duration
        dictationContent.Font = New Font(My.Settings.fontName, CSng(My.Settings.englishFontSize), FontStyle.Regular)

        Me.BackColor = If(My.Settings.nightMode, Color.Black, Color.WhiteSmoke)
        Me.ForeColor = If(My.Settings.nightMode, Color.WhiteSmoke, Color.Black)
        dictationContent.BackColor = If(My.Settings.nightMode, Color.Black, Color.WhiteSmoke)
        dictationContent.ForeColor = If(My.Settings.nightMode, Color.DarkGray, Color.Black)
        submitDictation.ForeColor = Color.Black

        ' The path and the file name are joined with no separator between them, so dictationPath
        ' must already end with one.
        player.URL = My.Settings.dictationPath & My.Settings.dictationFileName
        player.controls.play()
    End Sub

    Private Sub submitDictation_Click(sender As Object, e As EventArgs) Handles submitDictation.Click
        ' The text goes into settings before the result form opens, where that form can read it.
        My.Settings.userDictationContent = dictationContent.Text
        player.controls.stop()
        UtilityMethods.openForm(dictationResult)
        Me.Close()
    End Sub

    Private Sub dictationForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' This runs however the form closes, including the window's close box, so the player is
        ' released even without a submit.
        player.close()
    End Sub
End Class
