''' <summary>
''' Fills the help box with fixed numbered instructions, one entry per line, and colours the form
''' and box according to night mode.
''' </summary>
Public Class helpForm
    Private Sub helpForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Text = My.Resources.application_name
        applicationName.Text = My.Resources.application_name
        ' The entries are joined with CRLF so the multiline box shows each one on its own line;
        ' the indented lines continue the entry above them.
        helpText.Text = String.Join(vbCrLf, {
            "1. Choose your exam (MP High Court, MP CPCT, SSC, RRB NTPC or Other Exams); the test options are preset for it.",
            "2. Test options: choose the test language, paragraph size (short, medium, long), the paragraph and the duration (1 to 30 minutes).",
            "   Word Limit: the most words of the test (0 for no limit).",
            "   Word Highlighter marks the word to type next; Autoscroll keeps it in view.",
            "   Backspace Allowed turns backspace on or off; Backspace Type: Normal, Not allowed after space, or Current word not count (MP High Court JJA).",
            "3. Hindi (Remington Gail): the inbuilt Remington Gail keyboard is used while 'Inbuilt Remington Gail' is checked on the typing screen.",
            "   Uncheck it to type with an external Remington Gail IME installed in Windows.",
            "4. Hindi Krutidev needs the Kruti Dev 010 font installed.",
            "5. Press Start Test, type the paragraph and submit (or wait for the time to end).",
            "   The result shows correct and incorrect words, accuracy, gross speed (all typed words per minute) and net speed (correct words per minute).",
            "6. Settings: defaults for highlighter, backspace, autoscroll, word limit, night mode, default user name and operating system.",
            "7. Activation: without activation only one paragraph opens. Use 'Activation Process ?' to buy a plan and 'Activate Software' to enter the key.",
            "8. Input Paragraph / Edit Paragraph (after activation): save your own paragraphs by language and change them later; they are listed in Select Paragraph.",
            "9. Live Test Dictation: the dictation audio is downloaded and played; type what you hear and submit to see your text and its word count."})

        Me.BackColor = If(My.Settings.nightMode, Color.Black, Color.WhiteSmoke)
        Me.ForeColor = If(My.Settings.nightMode, Color.WhiteSmoke, Color.Black)
        ' The box copies the form's colours after they are set, so with night mode on it shows
        ' WhiteSmoke text on black, not the DarkGray text the editing boxes use.
        helpText.BackColor = Me.BackColor
        helpText.ForeColor = Me.ForeColor
    End Sub
End Class
