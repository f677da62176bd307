Imports System.IO

''' <summary>
''' Edits saved user paragraphs: picking a language lists that folder's .txt files, picking a name
''' loads the file, and saving overwrites it.
''' </summary>
Public Class editParagraph
    Private Sub editParagraph_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Text = My.Resources.application_name
        applicationName.Text = My.Resources.application_name
        ' Setting index 0 fires languageCB_SelectedIndexChanged, so the first language's
        ' paragraphs are listed as soon as the form opens.
        languageCB.SelectedIndex = 0

        Me.BackColor = If(My.Settings.nightMode, Color.Black, Color.WhiteSmoke)
        Me.ForeColor = If(My.Settings.nightMode, Color.WhiteSmoke, Color.Black)
        paragraphContent.BackColor = If(My.Settings.nightMode, Color.Black, Color.WhiteSmoke)
        paragraphContent.ForeColor = If(My.Settings.nightMode, Color.DarkGray, Color.Black)
        saveParagraph.ForeColor = Color.Black
    End Sub

    Private Sub languageCB_SelectedIndexChanged(sender As Object, e As EventArgs) Handles languageCB.SelectedIndexChanged
        ' Both are cleared first, so a paragraph from the previous language is never left listed
        ' or shown.
        paragraphCB.Items.Clear()
        paragraphContent.Clear()
        ' If the language has no folder, the list stays empty and no error is raised.
        If Directory.Exists(folder()) Then
            For Each fileName In Directory.GetFiles(folder(), "*.txt")
                ' Only the name without .txt is listed; paragraphPath adds .txt back to find the
                ' file again.
                paragraphCB.Items.Add(Path.GetFileNameWithoutExtension(fileName))
            Next
        End If
    End Sub

    Private Sub paragraphCB_SelectedIndexChanged(sender As Object, e As EventArgs) Handles paragraphCB.SelectedIndexChanged
        paragraphContent.Text = File.ReadAllText(paragraphPath())
    End Sub

    Private Sub saveParagraph_Click(sender As Object, e As EventArgs) Handles saveParagraph.Click
        ' Text made only of spaces is refused, so a save never empties a paragraph file.
        If paragraphCB.SelectedIndex < 0 Or paragraphContent.Text.Trim = "" Then
            MessageBox.Show("Please select a paragraph and enter its text.")
            Return
        End If
        ' typingOption reads only the first line, so line breaks become spaces.
        File.WriteAllText(paragraphPath(), String.Join(" ", paragraphContent.Lines))
        MessageBox.Show("Paragraph saved successfully.")
    End Sub

    Private Function paragraphPath() As String
        ' The file is found from the combo texts; for example, a language "X" and a paragraph "P1"
        ' give User Input Paragraph\X\P1.txt.
        Return Path.Combine(folder(), paragraphCB.Text & ".txt")
    End Function

    Private Function folder() As String
        ' The path is relative, so it is resolved against the working directory the program was
        ' started in.
        Return Path.Combine("User Input Paragraph", languageCB.Text)
    End Function
End Class
