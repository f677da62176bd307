Imports System.Text
Imports FireSharp.Config
Imports FireSharp.Response
Imports FireSharp.Interfaces
Imports Newtonsoft.Json
Imports System.IO

''' <summary>
''' Runs the software activation screen. On load it fills labels from resources and settings,
''' creates a Firebase client, picks night-mode colours and switches to an English input layout. On
''' Activate it joins the four 4-character boxes and compares the result with keys derived from the
''' stored system id. The derivation shifts that id by a stored increment, folds pairs of its
''' character codes into three 4-digit groups plus a checksum group, then scales each group by a
''' factor tied to 1, 2, 3, 6, 12 or 24 months. A match sets the validity period, uploads user
''' details when online, stores encrypted validity data in settings and two local files, and closes
''' the other forms.
''' </summary>
Public Class activationForm
    Dim appName As String = My.Resources.application_name
    Dim machineId As String
    Dim dateHelper As New DateUtility
    Dim netUtility As New Utility
    Dim firebaseConfig As New FireSharp.Config.FirebaseConfig() With {
        .AuthSecret = My.Resources.firebaseAuthSecret,
        .BasePath = My.Resources.firebaseBasePath
    }
    ''' <summary>
    ''' Stays Nothing if creation fails in the load handler, yet activate_Click calls Update on it
    ''' whenever a connection is reported.
    ''' </summary>
    Dim client As IFirebaseClient


    Private Sub activationForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = appName
        applicationName.Text = appName
        developerAddress.Text = My.Resources.developer_name & My.Resources.mobile
        Try
            ' The empty Catch lets the form open even when the client cannot be built.
            client = New FireSharp.FirebaseClient(firebaseConfig)
        Catch
        End Try
        userId.Text = "Your User Id : " & My.Settings.userIdFromDateTime
        systemId.Text = "Your System Id : " & My.Settings.systemId
        machineId = My.Settings.systemId
        TextBox1.Focus()

        'setNightMode
        If My.Settings.nightMode = True Then         'checking nightMode in settings
            BackColor = Color.Black
            ForeColor = Color.WhiteSmoke
            activateButton.ForeColor = Color.Black
        Else
            BackColor = Color.WhiteSmoke
            ForeColor = Color.Black
            activateButton.ForeColor = Color.Black
        End If
        ' The loop does not stop at the first English layout, so the last installed English layout
        ' found becomes current; any failure is ignored.
        Try
            Dim language As InputLanguage
            For Each language In InputLanguage.InstalledInputLanguages
                If language.Culture.TwoLetterISOLanguageName.Contains("en") Then
                    InputLanguage.CurrentInputLanguage = language
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Builds every day of 2024 as dd-MM-yyyy, treating February as 28 days, and prints each date's
    ''' expiry for every key duration to the console.
    ''' </summary>
    Private Sub validTillDataTesting()
        Dim allDates As New ArrayList()

        Dim months = {1, 2, 3, 6, 12, 24}
        Dim monthWiseDays = {31, 28, 31, 30, 31, 30, 31, 31, 30, 31, 30, 31}
        Dim index As Integer = 1
        For Each value In monthWiseDays
            For i As Integer = 1 To value
                ' For example, day 5 of month 3 gives "05-03-2024".
                allDates.Add(twoDigitFormat(i) & "-" & twoDigitFormat(index) & "-2024")
            Next
            index = index + 1
        Next
        For Each value In months
            Console.WriteLine("Key of " & value & " month : ")
            For Each validFromDate In allDates
                Console.WriteLine("Valid From : " & validFromDate & " -> " & dateHelper.addMonthsInCurrentDate(validFromDate, value))
            Next
        Next
    End Sub
    ''' <summary>
    ''' The parameter is a String compared with numbers through implicit conversion: 1 to 9 get a
    ''' leading zero, for example 7 gives "07", while 0 and 10 upward come back unchanged.
    ''' </summary>
    Private Function twoDigitFormat(s As String) As String
        If (s > 0 And s < 10) Then
            Return "0" + s
        End If
        Return s
    End Function
    Private Sub activate_Click(sender As Object, e As EventArgs) Handles activateButton.Click
        ' The four boxes are joined in order without trimming, so stray spaces or lowercase
        ' characters prevent a match.
        Dim keyResult As KeyValid = isUserEnteredKeyValid(TextBox1.Text & TextBox2.Text & TextBox3.Text & TextBox4.Text)
        If keyResult.isEnteredKeyValid Then
            Dim months = keyResult.enteredKeyValidity
            Dim activatedOn As String = dateHelper.liveDateIfNetIsOnOtherwiseSystemDate()
            ' The expiry is the activation date plus the month count of whichever key duration
            ' matched.
            Dim validTill As String = dateHelper.addMonthsInCurrentDate(activatedOn, months)
            Cursor.Current = Cursors.WaitCursor
            Dim userDetailsBean As New UserDetailsBean With {
                .fullName = My.Settings.fullName,
                .mobile = My.Settings.mobileNo,
                .email = My.Settings.email,
                .address = My.Settings.fullAddress,
                .howDidYouKnow = My.Settings.howYouKnowAboutUs,
                .examsYouArePreparing = My.Settings.examYouArePreparing,
                .dateWhenUserInstalled = My.Settings.dateWhenUserIntsalled,
                .userSystemId = My.Settings.systemId,
                .activatedOn = activatedOn,
                .validTill = validTill,
                .activated = 5
            }
            ' When offline the record is not sent, and detailsSavedToUs stays False to show it is
            ' still pending.
            If netUtility.haveInternetConnection() Then
                ' Update writes the bean's fields under the Users node keyed by the user id held
                ' in settings.
                Dim response As FireSharp.Response.FirebaseResponse = client.Update(Of UserDetailsBean)("Users/" & My.Settings.userIdFromDateTime, userDetailsBean)
                My.Settings.detailsSavedToUs = True
            Else
                My.Settings.detailsSavedToUs = False
            End If
            My.Settings.activatedOn = activatedOn
            ' Only validTill is stored encrypted; activatedOn is kept as plain text.
            My.Settings.validTill = EncryptionDecrytion.encryptValidTill(validTill)
            Dim favouriteSubjectJsonStr1 As String = JsonConvert.SerializeObject(userDetailsBean, Formatting.Indented)
            ' The indented JSON of the same bean sent to Firebase is encrypted and written to
            ' userdetails.txt in the working directory.
            Dim encryptedString1 As String = EncryptionDecrytion.passwordEncrypt("", favouriteSubjectJsonStr1, "key")
            File.WriteAllText("userdetails.txt", encryptedString1)

            ' The activated setting is read here, before the entered key is saved to it further
            ' down.
            Dim userIdValidTillActivated As String = My.Settings.userIdFromDateTime & "/" & EncryptionDecrytion.decryptValidTill(My.Settings.validTill) & "/" & My.Settings.activated
            Dim encryptedAppInfoString As String = EncryptionDecrytion.passwordEncrypt("", userIdValidTillActivated, "key")
            ' Written as UTF-16 through Encoding.Unicode, unlike userdetails.txt, so any reader
            ' must use the matching encoding.
            File.WriteAllText("applicationInfo.txt", encryptedAppInfoString, Encoding.Unicode)

            Cursor.Current = Cursors.Default
            MessageBox.Show("Congratulations!! Your Software has been activated successfully.")
            My.Settings.activated = TextBox1.Text & TextBox2.Text & TextBox3.Text & TextBox4.Text
            closeAllForms()
            Me.Close()
        Else
            MessageBox.Show("Incorrect Key.")
        End If
    End Sub

    ''' <summary>
    ''' Closes the default instances of the listed forms; it is Shared, so other forms can call it
    ''' without an activationForm instance.
    ''' </summary>
    Public Shared Sub closeAllForms()
        examSelection.Close()
        typingOption.Close()
        typingResponse.Close()
        mpHighcourtResult.Close()
        dictationOption.Close()
        dictationRecheck.Close()
        dictationResult.Close()
        editParagraph.Close()
        inputParagraph.Close()
        helpForm.Close()
        rrbNtpcTypingResponse.Close()
        setting.Close()
    End Sub

    ''' <summary>
    ''' Shifts the system id, derives the base key, then tries each duration in ascending order. It
    ''' returns the first exact, case-sensitive match with its month count, or False, 0 and an empty
    ''' key when nothing matches.
    ''' </summary>
    Public Shared Function isUserEnteredKeyValid(userEnteredKey As String) As KeyValid
        Dim incrementedSystemId = incrementInLetter(My.Settings.systemIdIncrement, My.Settings.systemId)
        Dim generatedKey As KeyClass = generateKey(incrementedSystemId)
        Dim months = {1, 2, 3, 6, 12, 24}
        For index = 0 To months.Length - 1
            Dim keyOfMonthWise As KeyClass = getKeyOfMonthWise(months(index), generatedKey)
            Dim keyOfMonthWiseStr As String = keyOfMonthWise.tb1 & keyOfMonthWise.tb2 & keyOfMonthWise.tb3 & keyOfMonthWise.tb4
            If (userEnteredKey = keyOfMonthWiseStr) Then
                Return New KeyValid(True, months(index), keyOfMonthWiseStr)
            End If
        Next
        Return New KeyValid(False, 0, "")
    End Function

    ''' <summary>
    ''' Keeps the last two digits of a character-code sum, zero-padded: 65 + 49 = 114 gives "14",
    ''' and 7 gives "07".
    ''' </summary>
    Private Shared Function findMod(val As Integer) As String
        Dim res As Integer = val Mod 100
        If (res < 10) Then
            Return "0" & res
        End If
        Return res.ToString()
    End Function

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        ' Each box moves focus on at exactly four characters, giving a continuous typing flow into
        ' the Activate button.
        If (TextBox1.TextLength = 4) Then
            TextBox2.Focus()
        End If
    End Sub

    Private Sub TextBox2_TextChanged(sender As Object, e As EventArgs) Handles TextBox2.TextChanged
        If (TextBox2.TextLength = 4) Then
            TextBox3.Focus()
        End If
    End Sub

    Private Sub TextBox3_TextChanged(sender As Object, e As EventArgs) Handles TextBox3.TextChanged
        If (TextBox3.TextLength = 4) Then
            TextBox4.Focus()
        End If
    End Sub

    Private Sub TextBox4_TextChanged(sender As Object, e As EventArgs) Handles TextBox4.TextChanged
        If (TextBox4.TextLength = 4) Then
            activateButton.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Rotates uppercase letters within A–Z and digits within 0–9 by incrementBy. Any other
    ''' character is dropped, so the result can be shorter than the input. With an increment of 3,
    ''' "Y7" becomes "B0".
    ''' </summary>
    Public Shared Function incrementInLetter(incrementBy As Integer, machineIdd As String) As String
        Dim newMachineId As String = ""
        For index As Integer = 0 To machineIdd.Length - 1
            Dim res As Integer = -1
            If (Asc(machineIdd.Chars(index)) >= 65) And (Asc(machineIdd.Chars(index)) <= 90) Then
                ' For codes 65–90, Mod 65 equals subtracting 65, so Y (89) gives 24; adding 3
                ' gives 27, and Mod 26 gives 1, which is B.
                res = Asc(machineIdd.Chars(index)) Mod 65
                res = res + incrementBy
                res = res Mod 26
                newMachineId = newMachineId & returnLetter(res)
            ElseIf (Asc(machineIdd.Chars(index)) >= 48) And (Asc(machineIdd.Chars(index)) <= 57) Then
                res = Asc(machineIdd.Chars(index)) Mod 48
                res = res + incrementBy
                res = res Mod 10
                newMachineId = newMachineId & returnNumber(res)
            End If

        Next
        Return newMachineId
    End Function

    Private Shared Function returnLetter(modValue As Integer) As String
        Return Chr(modValue + 65).ToString()
    End Function
    Private Shared Function returnNumber(modValue As Integer) As String
        Return Chr(modValue + 48).ToString()
    End Function

    ''' <summary>
    ''' Needs at least 12 characters after shifting, or Chars throws. Character i pairs with i+6,
    ''' and each pair gives two digits, so tb1, tb2 and tb3 are always four digits.
    ''' </summary>
    Public Shared Function generateKey(mId As String) As KeyClass
        Dim tb1 As String = findMod(Asc(mId.Chars(0)) + Asc(mId.Chars(6))) & findMod(Asc(mId.Chars(1)) + Asc(mId.Chars(7)))
        Dim tb2 As String = findMod(Asc(mId.Chars(2)) + Asc(mId.Chars(8))) & findMod(Asc(mId.Chars(3)) + Asc(mId.Chars(9)))
        Dim tb3 As String = findMod(Asc(mId.Chars(4)) + Asc(mId.Chars(10))) & findMod(Asc(mId.Chars(5)) + Asc(mId.Chars(11)))
        ' Each group is at most 9999, and the sum Mod 5000 keeps tb4 between 0 and 4999 before
        ' padding.
        Dim tb4 As Object = (Int(tb1) + Int(tb2) + Int(tb3)) Mod 5000
        tb4 = returnFourDigitValue(tb4)
        Return New KeyClass(tb4, tb1, tb2, tb3)
    End Function

    ''' <summary>
    ''' Each group is multiplied by the month count plus a fixed offset, taken Mod 10000 and padded.
    ''' For example, group "1234" with month 1 gives 1234 × 5 = 6170, which is "6170".
    ''' </summary>
    Public Shared Function getKeyOfMonthWise(month As Integer, keyClass As KeyClass) As KeyClass
        Dim month1 As String = returnFourDigitValue((Int(keyClass.tb1) * (month + 4)) Mod 10000)
        Dim month2 As String = returnFourDigitValue((Int(keyClass.tb2) * (month + 7)) Mod 10000)
        Dim month3 As String = returnFourDigitValue((Int(keyClass.tb3) * (month + 17)) Mod 10000)
        Dim month4 As String = returnFourDigitValue((Int(keyClass.tb4) * (month + 23)) Mod 10000)
        Return New KeyClass(month1, month2, month3, month4)
    End Function

    ''' <summary>
    ''' Pads 0–999 to four digits, so 42 gives "0042". Values of 1000 and up are converted to text
    ''' unchanged.
    ''' </summary>
    Public Shared Function returnFourDigitValue(tb1 As Integer) As String
        If (tb1 >= 0 And tb1 <= 9) Then
            Return "000" & tb1
        ElseIf (tb1 >= 10 And tb1 <= 99) Then
            Return "00" & tb1
        ElseIf (tb1 >= 100 And tb1 <= 999) Then
            Return "0" & tb1
        End If
        Return tb1
    End Function

End Class
