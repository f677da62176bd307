Imports Chrome
Imports Settings = Chrome.My.MySettings

''' <summary>
''' xunit builds a new instance for each test, so this constructor puts systemId and activated back
''' to "0" before every test in the class, whatever an earlier test left behind.
''' </summary>
Public Class ActivationTests
    Public Sub New()
        Settings.Default.systemId = "ABCDEFGHJKLM"
        Settings.Default.activated = "0"
    End Sub

    <Fact>
    Public Sub AWrongKeyIsRefused()
        ' A refused key is expected to give validity 0 and an empty key string as well as a False
        ' flag.
        Dim result = activationForm.isUserEnteredKeyValid("ABCDABCDABCDABCD")
        Assert.False(result.isEnteredKeyValid)
        Assert.Equal(0, result.enteredKeyValidity)
        Assert.Equal("", result.key)
    End Sub

    <Fact>
    Public Sub TheActivationScreenAnswersAWrongKey()
        Dialogs.Watch()
        Dim form As New activationForm
        form.Show()
        For Each box In {form.TextBox1, form.TextBox2, form.TextBox3, form.TextBox4}
            box.Text = "WXYZ"
        Next
        ' The button answers with a message box, so the test pumps the loop until Dialogs records
        ' it; the form must stay open and activated must stay "0".
        form.activateButton.PerformClick()
        Assert.True(Dialogs.PumpUntil(Function() Dialogs.Messages.Count > 0))
        Assert.Equal({"Incorrect Key."}, Dialogs.Messages)
        Assert.Equal("0", Settings.Default.activated)
        Assert.False(form.IsDisposed)
        form.Close()
    End Sub

    <Fact>
    Public Sub KeyPartsFollowTheirRules()
        ' Letters and digits move forward 7 and wrap (A to H, Z to G, 0 to 7, 9 to 6), and the
        ' result keeps four characters; returnFourDigitValue zero-pads to four digits and leaves
        ' 1234 as it is.
        Assert.Equal("HG76", activationForm.incrementInLetter(7, "AZ09-x"))
        Assert.Equal({"0000", "0007", "0042", "0999", "1234"}, {0, 7, 42, 999, 1234}.Select(Function(n) activationForm.returnFourDigitValue(n)))
    End Sub
End Class
