Imports System.IO
Imports Newtonsoft.Json

''' <summary>
''' Stores the user's details in settings and in an encrypted local file, and also under
''' Users/&lt;id&gt; in Firebase when online, then opens examSelection.
''' </summary>
Public Class userDetailsForm
    Dim appName As String = My.Resources.application_name

    Private Sub userDetailsForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = appName
        applicationName.Text = appName
        BackColor = If(My.Settings.nightMode, Color.Black, Color.WhiteSmoke)
        ForeColor = If(My.Settings.nightMode, Color.WhiteSmoke, Color.Black)
        saveButton.BackColor = Color.WhiteSmoke
        saveButton.ForeColor = Color.Black
        ' Only text boxes placed directly on the form are recoloured; boxes inside containers keep
        ' their own colours.
        For Each box In Controls.OfType(Of TextBox)()
            box.BackColor = If(My.Settings.nightMode, Color.Black, Color.WhiteSmoke)
            box.ForeColor = If(My.Settings.nightMode, Color.DarkGray, Color.Black)
        Next
    End Sub

    Private Sub saveButton_Click(sender As Object, e As EventArgs) Handles saveButton.Click
        ' Only the name is required; the other fields are stored even when they are empty.
        If fullName.Text.Trim() = "" Then
            MessageBox.Show("Please enter your name.")
            Return
        End If
        ' The wait cursor stays up through the network call below.
        Cursor.Current = Cursors.WaitCursor
        Dim dateUtil As New DateUtility
        My.Settings.fullName = fullName.Text.Trim()
        My.Settings.mobileNo = mobileNo.Text
        My.Settings.email = email.Text
        My.Settings.fullAddress = fullAddress.Text
        My.Settings.howYouKnowAboutUs = howYouKnowAboutUs.Text
        My.Settings.examYouArePreparing = examYouArePreparing.Text
        My.Settings.dateWhenUserIntsalled = dateUtil.liveDateIfNetIsOnOtherwiseSystemDate()
        ' The id is set before the Firebase write that uses it as the node key; live-test results
        ' are stored under the same id.
        My.Settings.userIdFromDateTime = dateUtil.userId()
        ' The bean copies the settings just written, with activated set to 0.
        Dim bean As New UserDetailsBean With {
            .fullName = My.Settings.fullName,
            .mobile = My.Settings.mobileNo,
            .email = My.Settings.email,
            .address = My.Settings.fullAddress,
            .howDidYouKnow = My.Settings.howYouKnowAboutUs,
            .examsYouArePreparing = My.Settings.examYouArePreparing,
            .dateWhenUserInstalled = My.Settings.dateWhenUserIntsalled,
            .userSystemId = My.Settings.systemId,
            .activated = 0
        }
        ' The indented JSON is encrypted and written as Base64 to the working directory before any
        ' network step, so the local copy exists even offline.
        File.WriteAllText("userdetails.txt", EncryptionDecrytion.passwordEncrypt("", JsonConvert.SerializeObject(bean, Formatting.Indented), "key"))
        If dateUtil.haveInternetConnection() Then
            Dim client As New FireSharp.FirebaseClient(New FireSharp.Config.FirebaseConfig With {
                .AuthSecret = My.Resources.firebaseAuthSecret,
                .BasePath = My.Resources.firebaseBasePath
            })
            client.Set(Of UserDetailsBean)("Users/" & My.Settings.userIdFromDateTime, bean)
            ' Set only after the online write, so False means the details exist only in the local
            ' file.
            My.Settings.detailsSavedToUs = True
        End If
        ' Restored before the next form opens.
        Cursor.Current = Cursors.Default
        UtilityMethods.openForm(examSelection)
        Me.Close()
    End Sub
End Class
