Imports Newtonsoft.Json.Linq
Imports Chrome
Imports Settings = Chrome.My.MySettings

Public Class StartTests
    Inherits FlowTest

    ''' <summary>
    ''' An empty userIdFromDateTime must lead the splash screen to user details; a stored id must
    ''' lead to exam selection.
    ''' </summary>
    <Theory>
    <InlineData("", GetType(userDetailsForm))>
    <InlineData("010124101010", GetType(examSelection))>
    Public Sub SplashScreenMigratesTheOldFilesAndOpensTheNextScreen(userId As String, nextScreen As Type)
        Dialogs.Watch()
        Dim oldFiles = {"systemid.txt", "key.txt", "currentversion.txt"}
        ' Only the folders missing before the test are removed afterwards. User Input Paragraph is
        ' deleted up front so the splash screen has to create it again.
        Dim folders = {"Live_Test_Paragraphs", "Live_Test_Result", "Live_Test_Attempt"}.Where(Function(d) Not Directory.Exists(d)).Append("User Input Paragraph").ToList()
        If Directory.Exists("User Input Paragraph") Then Directory.Delete("User Input Paragraph", True)
        ' The old files hold a system id with a trailing line break, a key and a version; the
        ' splash screen must move them into systemId, activated and oldSoftwareVersion, without
        ' the break, and delete the files.
        File.WriteAllText("systemid.txt", "OLDSYSTEMID7" & vbCrLf)
        File.WriteAllText("key.txt", "wrong-key")
        File.WriteAllText("currentversion.txt", "2.5")
        Settings.Default.userIdFromDateTime = userId
        Settings.Default.validTill = ""
        Dim splash As New splashScreen
        Try
            splash.Show()
            ' The splash screen closes itself, given up to 30 seconds, before the next screen is
            ' looked for.
            Assert.True(Dialogs.PumpUntil(Function() splash.IsDisposed, 30))
            Opened(nextScreen)
            Assert.Equal("OLDSYSTEMID7|wrong-key|2.5", Settings.Default.systemId & "|" & Settings.Default.activated & "|" & Settings.Default.oldSoftwareVersion)
            Assert.DoesNotContain(oldFiles, AddressOf File.Exists)
            Assert.All({"Hindi", "English", "Hindi Krutidev"}, Sub(d) Assert.True(Directory.Exists(Path.Combine("User Input Paragraph", d))))
            Assert.Empty(Dialogs.Messages)
        Finally
            splash.Dispose()
            oldFiles.ToList().ForEach(AddressOf File.Delete)
            folders.ForEach(Sub(d) Directory.Delete(d, True))
            ' activated is reset because the migration wrote "wrong-key" into it.
            Settings.Default.activated = "0"
            Settings.Default.userIdFromDateTime = ""
        End Try
    End Sub

    <Fact>
    Public Sub UserDetailsRefusesAnEmptyName()
        Dialogs.Watch()
        Settings.Default.userIdFromDateTime = ""
        Dim form As New userDetailsForm()
        form.Show()
        ' With no name, saving must show one message and leave userIdFromDateTime empty.
        form.saveButton.PerformClick()
        Assert.True(Dialogs.PumpUntil(Function() Dialogs.Messages.Count > 0))
        Assert.Equal("Please enter your name.", Dialogs.Messages(0))
        Assert.Equal("", Settings.Default.userIdFromDateTime)
        form.Close()
    End Sub

    <Theory>
    <InlineData(False)>
    <InlineData(True)>
    Public Sub UserDetailsAreSavedAndExamSelectionOpens(online As Boolean)
        Dialogs.Watch()
        Settings.Default.userIdFromDateTime = ""
        Settings.Default.detailsSavedToUs = False
        Settings.Default.systemId = "ABCDEFGHJKLM"
        Dim form As New userDetailsForm
        form.Show()
        form.fullName.Text = " Asha Verma "
        form.mobileNo.Text = "9876543210"
        form.examYouArePreparing.Text = "SSC"
        Try
            ' Visual Basic accepts Nothing as the resource of a Using block, so the offline case
            ' runs the same save with no server.
            Using If(online, New WebStandIn(Path.GetTempPath()), Nothing)
                form.saveButton.PerformClick()
            End Using
            ' Saving must dispose the form and open exam selection, with the name stored trimmed.
            Opened(Of examSelection)()
            Assert.True(form.IsDisposed)
            Assert.Equal("Asha Verma|9876543210|SSC", Settings.Default.fullName & "|" & Settings.Default.mobileNo & "|" & Settings.Default.examYouArePreparing)
            Dim id = Settings.Default.userIdFromDateTime
            Assert.Matches("^[0-9]{12}$", id)
            ' userdetails.txt is decrypted with passwordDecrypt and parsed as JSON, holding the
            ' trimmed name and the system id.
            Dim saved = JObject.Parse(EncryptionDecrytion.passwordDecrypt("", File.ReadAllText("userdetails.txt"), "key"))
            Assert.Equal("Asha Verma|ABCDEFGHJKLM", saved("fullName").ToString() & "|" & saved("userSystemId").ToString())
            ' Only online are the details sent: detailsSavedToUs becomes True, and
            ' firebase-standin.json holds the user under Users, keyed by the new id.
            Assert.Equal(online, Settings.Default.detailsSavedToUs)
            Assert.Equal(online, File.Exists("firebase-standin.json"))
            If online Then Assert.Equal("Asha Verma", JObject.Parse(File.ReadAllText("firebase-standin.json"))("Users")(id)("fullName").ToString())
        Finally
            File.Delete("userdetails.txt")
            File.Delete("firebase-standin.json")
            Settings.Default.userIdFromDateTime = ""
        End Try
    End Sub

    <Fact>
    Public Sub ALaterOnlineStartOfASavedUserTakesTheNewMessage()
        Dialogs.Watch()
        ' The folders the splash screen creates are removed later, but only those that did not
        ' exist before.
        Dim folders = {"User Input Paragraph", "Live_Test_Paragraphs", "Live_Test_Result", "Live_Test_Attempt"}.Where(Function(d) Not Directory.Exists(d)).ToList()
        Settings.Default.userIdFromDateTime = ""
        Settings.Default.detailsSavedToUs = False
        Settings.Default.messageToUser = ""
        Dim form As New userDetailsForm
        form.Show()
        form.fullName.Text = "Asha Verma"
        Dim splash As New splashScreen
        Try
            Using New WebStandIn(Path.GetTempPath())
                form.saveButton.PerformClick()
                ' After the save, a message for all users is written into the stored database
                ' file; the splash screen, started while online, must copy it into messageToUser.
                Dim database = JObject.Parse(File.ReadAllText("firebase-standin.json"))
                database("messageToAllUsers") = New JObject(New JProperty("message", "New paragraphs added."))
                File.WriteAllText("firebase-standin.json", database.ToString())
                splash.Show()
                Assert.True(Dialogs.PumpUntil(Function() splash.IsDisposed, 30))
            End Using
            Assert.Equal("New paragraphs added.", Settings.Default.messageToUser)
        Finally
            splash.Dispose()
            File.Delete("userdetails.txt")
            File.Delete("firebase-standin.json")
            Settings.Default.userIdFromDateTime = ""
            ' The Finally also clears showUserMessageDialog and removes only the folders this test
            ' caused to be created.
            Settings.Default.showUserMessageDialog = False
            folders.ForEach(Sub(d) Directory.Delete(d, True))
        End Try
    End Sub
End Class
