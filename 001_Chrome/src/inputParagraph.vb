Imports System.IO

''' <summary>
''' Saves a new paragraph as User Input Paragraph\&lt;language&gt;\&lt;name&gt;.txt, which is where
''' editParagraph lists it later.
''' </summary>
Public Class inputParagraph
    Private Sub inputParagraph_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Text = My.Resources.application_name
        applicationName.Text = My.Resources.application_name
        ' Index 0 selects the first language, so a save always has a folder name.
        languageCB.SelectedIndex = 0

        Me.BackColor = If(My.Settings.nightMode, Color.Black, Color.WhiteSmoke)
        Me.ForeColor = If(My.Settings.nightMode, Color.WhiteSmoke, Color.Black)
        paragraphContent.BackColor = If(My.Settings.nightMode, Color.Black, Color.WhiteSmoke)
        paragraphContent.ForeColor = If(My.Settings.nightMode, Color.DarkGray, Color.Black)
        saveParagraph.ForeColor = Color.Black
    End Sub

    Private Sub saveParagraph_Click(sender As Object, e As EventArgs) Handles saveParagraph.Click
        ' The name is trimmed before use. A name that matches an existing file overwrites it
        ' without asking, and the language folder must already exist.
        If paragraphName.Text.Trim = "" Or paragraphContent.Text.Trim = "" Then
            MessageBox.Show("Please enter the paragraph name and the paragraph.")
            Return
        End If
        ' typingOption reads only the first line, so line breaks become spaces.
        File.WriteAllText(Path.Combine("User Input Paragraph", languageCB.Text, paragraphName.Text.Trim & ".txt"), String.Join(" ", paragraphContent.Lines))
        MessageBox.Show("Paragraph saved successfully.")
    End Sub
End Class
