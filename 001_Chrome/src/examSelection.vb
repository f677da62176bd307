Public Class examSelection
    Dim appName As String = My.Resources.application_name

    Private Sub examSelection_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = appName
        applicationName.Text = appName
        BackColor = If(My.Settings.nightMode, Color.Black, Color.WhiteSmoke)
        ForeColor = If(My.Settings.nightMode, Color.WhiteSmoke, Color.Black)
        For Each b In Controls.OfType(Of Button)()
            b.BackColor = Color.WhiteSmoke
            b.ForeColor = Color.Black
        Next
        If My.Settings.showUserMessageDialog Then
            MessageBox.Show(My.Settings.messageToUser)
            My.Settings.showUserMessageDialog = False
        End If
    End Sub

    ' Each exam button's text is the exam name that typingOption's presets test.
    Private Sub exam_Click(sender As Object, e As EventArgs) Handles mpHighCourt.Click, mpCpct.Click, rrbNtpc.Click, ssc.Click, otherExams.Click
        My.Settings.chooseYourExam = sender.Text
        UtilityMethods.openForm(typingOption)
        Me.Close()
    End Sub

    ' progressBarForm and updateNowForm come back here by themselves; the other two screens do not.
    Private Sub liveTest_Click(sender As Object, e As EventArgs) Handles liveTest.Click
        UtilityMethods.openForm(progressBarForm)
        Me.Close()
    End Sub

    Private Sub updateNow_Click(sender As Object, e As EventArgs) Handles updateNow.Click
        UtilityMethods.openForm(updateNowForm)
        Me.Close()
    End Sub

    Private Sub updateFiles_Click(sender As Object, e As EventArgs) Handles updateFiles.Click
        UtilityMethods.openForm(UpdateApplicationProgressBarForm)
    End Sub

    Private Sub results_Click(sender As Object, e As EventArgs) Handles results.Click
        UtilityMethods.openForm(BrowserForm)
    End Sub

    ''' <summary>
    ''' The key that activationForm accepts for this machine id: the plan's key that was stored,
    ''' else the key of the last plan, so an unactivated value never equals it.
    ''' </summary>
    Public Function getKey(machineId As String) As String
        Dim generatedKey As KeyClass = activationForm.generateKey(activationForm.incrementInLetter(My.Settings.systemIdIncrement, machineId))
        Dim key As String = ""
        For Each planMonths In {1, 2, 3, 6, 12, 24}
            Dim keyOfMonthWise As KeyClass = activationForm.getKeyOfMonthWise(planMonths, generatedKey)
            key = keyOfMonthWise.tb1 & keyOfMonthWise.tb2 & keyOfMonthWise.tb3 & keyOfMonthWise.tb4
            If key = My.Settings.activated Then
                Exit For
            End If
        Next
        Return key
    End Function
End Class
