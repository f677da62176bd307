''' <summary>
''' Shows and edits the application's saved preferences in My.Settings. On load, each control is
''' filled from the stored settings. Clicking save copies the controls back into My.Settings. The
''' night-mode box applies its colours and writes its setting as soon as it changes. Keystrokes in
''' the word-limit box are limited to three digits.
''' </summary>
Public Class setting
    Dim appName As String = My.Resources.application_name
    Dim highlighterValue As Boolean
    Dim backspaceValue As Boolean
    Dim autoScrollValue As Boolean
    Dim nightModeValue As Boolean
    Dim defaultUserNameValue As String
    Dim numericArray As Integer() = {0, 1, 2, 3, 4, 5, 6, 7, 8, 9}
    Private Sub setWordLimit_TextChanged(sender As Object, e As EventArgs) Handles setWordLimit.TextChanged
    End Sub

    Private Sub setting_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = appName
        applicationName.Text = appName
        developerAddress.Text = My.Resources.developer_name + My.Resources.mobile

        highlighter.Checked = My.Settings.highlighter
        backspace.Checked = My.Settings.backspace
        ' The two backspace-type buttons are set as opposites from one stored flag, so Normal is
        ' checked whenever the special flag is False.
        backspaceTypeNormal.Checked = Not My.Settings.backspaceTypeSpecial
        backspaceTypeSpecial.Checked = My.Settings.backspaceTypeSpecial
        autoScroll.Checked = My.Settings.autoScroll
        ' Assigning Checked raises nightMode_CheckedChanged when the value changes, which applies
        ' the night colours while the form loads.
        nightMode.Checked = My.Settings.nightMode
        defaultUserName.Text = My.Settings.defaultUserName
        setWordLimit.Text = My.Settings.wordLimit
        ' An osName other than these two strings leaves both OS buttons unchecked.
        If My.Settings.osName = "Windows 7" Then
            windows7.Checked = True
        End If
        If My.Settings.osName = "Windows 7+" Then
            windows7plus.Checked = True
        End If
    End Sub
    Private Sub saveSettings_Click(sender As Object, e As EventArgs) Handles saveSettings.Click
        highlighterValue = highlighter.Checked
        backspaceValue = backspace.Checked
        autoScrollValue = autoScroll.Checked
        defaultUserNameValue = defaultUserName.Text
        nightModeValue = nightMode.Checked

        My.Settings.highlighter = highlighter.Checked
        My.Settings.backspace = backspace.Checked
        My.Settings.backspaceTypeSpecial = backspaceTypeSpecial.Checked
        My.Settings.autoScroll = autoScroll.Checked
        My.Settings.defaultUserName = defaultUserName.Text
        My.Settings.nightMode = nightMode.Checked
        ' A blank or whitespace-only box, or one that holds no whole number, is stored as 0,
        ' meaning no limit.
        If Not (setWordLimit.Text.Trim = "") Then
            Integer.TryParse(setWordLimit.Text, My.Settings.wordLimit)
        Else
            My.Settings.wordLimit = 0
        End If
        ' If neither OS button is checked, the stored osName keeps its previous value.
        If windows7.Checked Then
            My.Settings.osName = "Windows 7"
        End If
        If windows7plus.Checked Then
            My.Settings.osName = "Windows 7+"
        End If
        MessageBox.Show("Settings saved successfully.")

    End Sub

    Private Sub nightMode_CheckedChanged(sender As Object, e As EventArgs) Handles nightMode.CheckedChanged
        ' The setting is written as soon as the box changes, not only when save is clicked.
        My.Settings.nightMode = nightMode.Checked
        Me.BackColor = If(My.Settings.nightMode, Color.Black, Color.WhiteSmoke)
        Me.ForeColor = If(My.Settings.nightMode, Color.WhiteSmoke, Color.Black)
        saveSettings.ForeColor = If(My.Settings.nightMode, Color.Black, Color.Black)
    End Sub

    Private Sub setWordLimit_KeyPress(sender As Object, e As KeyPressEventArgs) Handles setWordLimit.KeyPress
        ' Backspace always passes; any other key is kept only if it is a digit and the box holds
        ' fewer than three characters, so "12" accepts "5" but "125" rejects "0".
        If e.KeyChar = Convert.ToChar(Keys.Back) Then
        Else
            If ((setWordLimit.Text.Length < 3) And (e.KeyChar = Convert.ToChar(Keys.Back) Or e.KeyChar = "0" Or e.KeyChar = "1" Or e.KeyChar = "2" Or e.KeyChar = "3" Or e.KeyChar = "4" Or e.KeyChar = "5" Or e.KeyChar = "6" Or e.KeyChar = "7" Or e.KeyChar = "8" Or e.KeyChar = "9")) Then
            Else
                ' Marking the event handled discards the keystroke.
                e.Handled = True
            End If
        End If
    End Sub

End Class
