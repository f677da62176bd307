Imports Chrome
Imports Settings = Chrome.My.MySettings

''' <summary>
''' Covers the date checks, the handling of an expired validity and the encryption helpers in
''' Utility and EncryptionDecrytion.
''' </summary>
Public Class ValidityTests
    Private ReadOnly utils As New Utility
    Const Expired = "Your software validity has expired. Please activate it again."

    <Theory>
    <InlineData("01-01-2024", "02-01-2024", False)>
    <InlineData("15-03-2024", "15-03-2024", True)>
    <InlineData("16-03-2024", "15-03-2024", True)>
    <InlineData("01-04-2024", "31-03-2024", True)>
    <InlineData("31-03-2024", "01-04-2024", False)>
    <InlineData("31-12-2023", "01-01-2024", False)>
    <InlineData("01-01-2025", "31-12-2024", True)>
    Public Sub ValidityHoldsUntilTheLastDay(validTill As String, today As String, valid As Boolean)
        Assert.Equal(valid, utils.checkValidityExpiredOrNot(validTill.Split("-"c), today.Split("-"c)))
    End Sub

    <Fact>
    Public Sub ExpiryDeactivatesAndTells()
        Dialogs.Watch()
        Settings.Default.activated = "1234"
        Settings.Default.validTill = "x"
        utils.softwareValidityExpired()
        Assert.Equal("0", Settings.Default.activated)
        Assert.Equal("", Settings.Default.validTill)
        Assert.Equal({Expired}, Dialogs.Messages)
    End Sub

    <Fact>
    Public Sub TheLastDayIsAnnouncedOnlyOnThatDay()
        Dialogs.Watch()
        utils.checkValidTillAndCurrentDate({"15", "03", "2024"}, {"14", "03", "2024"})
        utils.checkValidTillAndCurrentDate({"15", "03", "2024"}, {"16", "03", "2024"})
        Assert.Empty(Dialogs.Messages)
        ' A month written without a leading zero still matches the last day, so the parts are
        ' compared as numbers.
        utils.checkValidTillAndCurrentDate({"15", "03", "2024"}, {"15", "3", "2024"})
        Assert.Equal({"Your software validity ends today."}, Dialogs.Messages)
    End Sub

    <Fact>
    Public Sub EncryptionRoundTrips()
        Dim text = "भारत की राजधानी नई दिल्ली है। Delhi, 2024!"
        ' Hindi text, punctuation and digits must survive the round trip unchanged. An empty
        ' valid-till date decrypts to empty.
        Dim secret = EncryptionDecrytion.passwordEncrypt("", text, "key")
        Assert.NotEqual(text, secret)
        Assert.Equal(text, EncryptionDecrytion.passwordDecrypt("", secret, "key"))
        Assert.Equal("15-03-2025", EncryptionDecrytion.decryptValidTill(EncryptionDecrytion.encryptValidTill("15-03-2025")))
        Assert.Equal("", EncryptionDecrytion.decryptValidTill(""))
    End Sub

    <Fact>
    Public Sub SplashScreenEndsAnExpiredValidityOffline()
        Dialogs.Watch()
        ' Only the folders missing before the splash screen runs are listed, so cleanup deletes
        ' just the ones it creates.
        Dim folders = {"User Input Paragraph", "Live_Test_Paragraphs", "Live_Test_Result", "Live_Test_Attempt"}.Where(Function(d) Not Directory.Exists(d)).ToList()
        Settings.Default.systemId = "ABCDEFGHJKLM"
        Settings.Default.userIdFromDateTime = ""
        Settings.Default.activated = "1234"
        Settings.Default.validTill = EncryptionDecrytion.encryptValidTill("01-01-2020")
        Dim splash As New splashScreen
        Try
            splash.Show()
            ' With a validity date long past, the splash screen expires the activation without
            ' going online and then closes itself.
            Assert.True(Dialogs.PumpUntil(Function() splash.IsDisposed, 30))
            Assert.Equal("0", Settings.Default.activated)
            Assert.Equal("", Settings.Default.validTill)
            Assert.Equal({Expired}, Dialogs.Messages)
        Finally
            ' Any userDetailsForm the splash screen opened after closing is closed, so it does not
            ' outlive the test.
            For Each f In Application.OpenForms.OfType(Of userDetailsForm).ToList()
                f.Close()
            Next
            splash.Dispose()
            folders.ForEach(Sub(d) Directory.Delete(d, True))
        End Try
    End Sub
End Class
