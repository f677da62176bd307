Imports System.ComponentModel
Imports System.IO
Imports FireSharp.Config
Imports FireSharp.Interfaces
Imports FireSharp.Response
Imports Newtonsoft.Json
Imports System.Text

''' <summary>
''' Splash form that prepares local settings and folders when it loads. Timer1 then animates the
''' progress bar and starts a background fetch of the user's record, the broadcast message and the
''' software version. It opens the next form once that fetch sets statusCodeOfDataDownload to 600.
''' </summary>
Public Class splashScreen


    'Validity Related Code
    Dim sec = 0
    Dim paragraphFormatter = New ParagraphFormatting()
    ''' <summary>
    ''' Built once from resources and passed to a new FirebaseClient each time fetchUserData runs.
    ''' </summary>
    Dim firebaseSettings As FirebaseConfig = New FirebaseConfig With {
                        .AuthSecret = My.Resources.firebaseAuthSecret,
                        .BasePath = My.Resources.firebaseBasePath
        }
    Dim client As IFirebaseClient
    Dim dateUtil As DateUtility = New DateUtility()
    Dim utils As Utility = New Utility()
    ''' <summary>
    ''' Written by the background worker and polled by Timer1. Only the value 600 lets the splash
    ''' move on, either as the sum of three 200 responses or as the value set directly on the
    ''' offline and error paths.
    ''' </summary>
    Dim statusCodeOfDataDownload = 0

    ''' <summary>
    ''' Imports values from leftover text files into settings and fills any settings that are still
    ''' empty. It creates the working folders and starts Timer1. Any failure here skips the timer
    ''' start and tries to restore the user settings file instead.
    ''' </summary>
    Private Sub splashScreen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim paragraphLocalPath As String
            ' Each file's first line is copied into a setting. The files are deleted further down,
            ' so these values are imported only once and later launches rely on the saved
            ' settings.
            If File.Exists("systemid.txt") Then
                Dim stream2 As StreamReader = New StreamReader("systemid.txt")
                My.Settings.systemId = stream2.ReadLine()
                stream2.Close()
            End If
            If File.Exists("key.txt") Then
                Dim stream As StreamReader = New StreamReader("key.txt")
                My.Settings.activated = stream.ReadLine()
                stream.Close()
            End If
            If File.Exists("currentversion.txt") Then
                Dim streamVersion As StreamReader = New StreamReader("currentversion.txt")
                My.Settings.oldSoftwareVersion = streamVersion.ReadLine()
                streamVersion.Close()
            End If
            If File.Exists("systemid.txt") Then
                File.Delete("systemid.txt")
            End If
            If File.Exists("key.txt") Then
                File.Delete("key.txt")
            End If
            If File.Exists("currentversion.txt") Then
                File.Delete("currentversion.txt")
            End If
            ' If a file exists under the "+1" name, it is moved to the plain name before anything
            ' else runs.
            If My.Computer.FileSystem.FileExists("checkUpdates7+1.exe") Then
                My.Computer.FileSystem.RenameFile("checkUpdates7+1.exe", "checkUpdates7+.exe")
            End If
            ' The ID is 12 random characters plus "-" and the hardware-based number, for example
            ' "K3Z9...-123456789". It is generated only when no ID came from settings or
            ' systemid.txt.
            If My.Settings.systemId = "" Then
                Dim glbCapsAlpha As String = "ABCDEFGHIJKLMNOPQRSTUVWXYZ123456789"
                Dim rnd As New Random()
                Dim sb As New StringBuilder
                For i As Integer = 1 To 12
                    ' The upper bound of Random.Next is exclusive, so idx ranges from 0 to 34 and
                    ' covers all 35 characters of glbCapsAlpha.
                    Dim idx As Integer = rnd.Next(0, 35)
                    sb.Append(glbCapsAlpha.Substring(idx, 1))
                Next
                ' GetComputerID queries WMI and can throw. If it does, the ID falls back to the 12
                ' random characters alone.
                Try
                    My.Settings.systemId = sb.ToString() + "-" & GetComputerID()
                Catch ex1 As Exception
                    My.Settings.systemId = sb.ToString()
                End Try
            End If
            If My.Settings.activated = "" Then
                My.Settings.activated = 0
            End If
            ' Windows version 6.1 is labelled "Windows 7", and every other version is grouped as
            ' "Windows 7+".
            If My.Settings.osName = "" Or My.Settings.osName Is Nothing Then
                Dim osVersion As Version = Environment.OSVersion.Version()
                If (osVersion.Major = 6 And osVersion.Minor = 1) Then
                    My.Settings.osName = "Windows 7"
                Else
                    My.Settings.osName = "Windows 7+"
                End If
            End If
            ' The language subfolders are created only together with a missing parent folder. An
            ' existing parent that lacks a subfolder is left as it is.
            paragraphLocalPath = "User Input Paragraph"
            If Not Directory.Exists(paragraphLocalPath) Then
                Directory.CreateDirectory(paragraphLocalPath)
                Directory.CreateDirectory(Path.Combine(paragraphLocalPath, "Hindi"))
                Directory.CreateDirectory(Path.Combine(paragraphLocalPath, "English"))
                Directory.CreateDirectory(Path.Combine(paragraphLocalPath, "Hindi Krutidev"))
            End If
            If Not Directory.Exists("Live_Test_Paragraphs") Then
                Directory.CreateDirectory("Live_Test_Paragraphs")
            End If
            If Not Directory.Exists("Live_Test_Result") Then
                Directory.CreateDirectory("Live_Test_Result")
            End If
            If Not Directory.Exists("Live_Test_Attempt") Then
                Directory.CreateDirectory("Live_Test_Attempt")
            End If
            ' initialize the progress bar
            ProgressBar1.Value = 0
            ' The tick handler stops incrementing at 100, so the bar waits near full while the
            ' fetch runs. The 110 reset branch in Timer1_Tick needs the value to reach 110 by some
            ' other means.
            ProgressBar1.Maximum = 110
            Timer1.Enabled = True
        Catch ex As Exception
            ' Settings corruption is assumed to be the cause. RecoveryManager is pointed at the
            ' user settings file and a "backup" folder beside it. The two messages appear only if
            ' that recovery also fails.
            Try
                Dim appConfig As System.Configuration.Configuration = System.Configuration.ConfigurationManager.OpenExeConfiguration(System.Configuration.ConfigurationUserLevel.PerUserRoamingAndLocal)
                Dim applicationInfoPath As String = My.MyApplication.UserSettingsFile()
                Dim backupDirectory As String = Path.Combine(Path.GetDirectoryName(applicationInfoPath), "backup")
                Dim settingsRecovery As My.RecoveryManager = New My.RecoveryManager(applicationInfoPath, backupDirectory)
                settingsRecovery.RecoverSettingsFile()
            Catch ex1 As Exception
                MessageBox.Show("File got corrupted due to force shutdown :(")
                MessageBox.Show("applicationInfo file not present to recover")
            End Try
        End Try
    End Sub

    ''' <summary>
    ''' Until the worker reports 600, each tick advances the bar by one up to 100. On the first tick
    ''' after 600 is set, the form chooses the details form if no user ID exists, else exam
    ''' selection, and closes itself.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        If statusCodeOfDataDownload <> 600 Then
            If ProgressBar1.Value < 100 Then
                ProgressBar1.Value += 1
            ElseIf (ProgressBar1.Value >= 110) Then
                ProgressBar1.Value = 0
            End If
        Else
            If My.Settings.userIdFromDateTime Is Nothing Or My.Settings.userIdFromDateTime = "" Then
                UtilityMethods.openForm(userDetailsForm)
            Else
                UtilityMethods.openForm(examSelection)
            End If
            Me.Close()
        End If
        sec += 1
        If sec = 99 Then
            ' The IsBusy check keeps a still-running fetch from being started a second time.
            If Not backgroundWorker.IsBusy Then
                backgroundWorker.RunWorkerAsync()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds a machine number by adding the hash codes of each processor's ProcessorID and of the
    ''' computer name into a Long. Summing Integer hashes into a Long keeps a few processors from
    ''' overflowing.
    ''' </summary>
    Public Shared Function GetComputerID() As Long
        Dim ComputerBIN As Long
        Dim moSearch As New Management.ManagementObjectSearcher("Select * From Win32_Processor")
        Dim moReturn As Management.ManagementObjectCollection
        Dim mo As Management.ManagementObject

        moReturn = moSearch.Get

        For Each mo In moReturn
            ComputerBIN += mo.Item("ProcessorID").GetHashCode
        Next

        ComputerBIN += My.Computer.Name.GetHashCode

        Return ComputerBIN
    End Function

    ''' <summary>
    ''' fetchUserData runs on the worker thread. Its results reach the UI only through My.Settings
    ''' and statusCodeOfDataDownload.
    ''' </summary>
    Private Sub backgroundWorker_DoWork(sender As Object, e As DoWorkEventArgs) Handles backgroundWorker.DoWork

        fetchUserData()
    End Sub

    Private Sub backgroundWorker_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles backgroundWorker.RunWorkerCompleted
        If e.Error IsNot Nothing Then
        ElseIf e.Cancelled Then
            Return
        End If
    End Sub

    ''' <summary>
    ''' Does the network work for the splash. It pushes locally saved user details once, applies the
    ''' server's activation code and validity date, and stores the broadcast message and latest
    ''' version. It sets statusCodeOfDataDownload on every path, so Timer1 can proceed if the sum
    ''' comes to 600.
    ''' </summary>
    Private Sub fetchUserData()
        Try
            client = New FireSharp.FirebaseClient(firebaseSettings)
            ' If the live time comes back empty, DateUtility is asked for the system time instead.
            Dim liveTime = dateUtil.getLiveDateTime()
            If liveTime = "" Then
                dateUtil.getSystemDateTime()
            End If
            ' userdetails.txt is uploaded only while detailsSavedToUs is False and a connection
            ' exists. The flag flips only after a successful Set under an existing user ID, so a
            ' failed or skipped upload is retried on the next launch.
            If Not My.Settings.detailsSavedToUs Then
                If My.Settings.haveInternetConnection Then
                    If My.Computer.FileSystem.FileExists("userdetails.txt") Then
                        Dim usertext As String = My.Computer.FileSystem.ReadAllText("userdetails.txt")
                        Try
                            Dim fileData As String = EncryptionDecrytion.passwordDecrypt("", usertext, "key")
                            Dim user As UserDetailsBean = JsonConvert.DeserializeObject(Of UserDetailsBean)(fileData)
                            If (My.Settings.userIdFromDateTime <> "" And My.Settings.userIdFromDateTime IsNot Nothing) Then
                                Dim response = client.Set(Of UserDetailsBean)("Users/" + My.Settings.userIdFromDateTime.ToString, user)
                                My.Settings.detailsSavedToUs = True
                            End If
                        Catch ex As Exception
                            'Wrong File Here
                            MessageBox.Show("Problem!! Some Files of application has been modified.")
                        End Try
                    End If
                End If
            End If
            If My.Settings.haveInternetConnection Then
                ' With no user ID yet, the user lookup is skipped and 200 is assumed. The message
                ' and version responses then decide whether the total reaches 600.
                If (My.Settings.userIdFromDateTime <> "") Then
                    ' The status of this lookup is the first of the three codes summed further
                    ' down, and it is recorded even when the record deserializes to Nothing.
                    Dim userResponse As FirebaseResponse = client.Get("Users/" + My.Settings.userIdFromDateTime)
                    Dim userDetails = userResponse.ResultAs(Of UserDetailsBean)()
                    statusCodeOfDataDownload = userResponse.StatusCode
                    If (userDetails IsNot Nothing) Then
                        Dim validTillFromServer As String = userDetails.validTill
                        ' The code is matched against a resource value or the numbers 1 to 6.
                        ' Codes 1 and 2 change only the live test flag, 3 and 4 only the result
                        ' flag, and 5 and 6 both. Any other code allows live tests and blocks
                        ' results.
                        If userDetails.activated = My.Resources.allowedLiveTest Or userDetails.activated = CDbl(1) Then
                            My.Settings.allowedLiveTest = True
                        ElseIf userDetails.activated = My.Resources.blockLiveTest Or userDetails.activated = CDbl(2) Then
                            My.Settings.allowedLiveTest = False
                        ElseIf userDetails.activated = My.Resources.allowedLiveTestResult Or userDetails.activated = CDbl(3) Then
                            My.Settings.allowedLiveTestResult = True
                        ElseIf userDetails.activated = My.Resources.blockLiveTestResult Or userDetails.activated = CDbl(4) Then
                            My.Settings.allowedLiveTestResult = False
                        ElseIf userDetails.activated = My.Resources.allowedLiveTestAndResult Or userDetails.activated = CDbl(5) Then
                            My.Settings.allowedLiveTest = True
                            My.Settings.allowedLiveTestResult = True
                        ElseIf userDetails.activated = My.Resources.blockLiveTestAndResult Or userDetails.activated = CDbl(6) Then
                            My.Settings.allowedLiveTest = False
                            My.Settings.allowedLiveTestResult = False
                        Else
                            My.Settings.allowedLiveTest = True
                            My.Settings.allowedLiveTestResult = False
                        End If
                        Dim currentDateCurrent = dateUtil.currentDate().Split("-"c)
                        ' When the server has no usable date, the local details are written back
                        ' with activated 5 and the locally stored date. The expiry is then checked
                        ' against that local date. With no local activation either, nothing is
                        ' checked.
                        If validTillFromServer = "" Or validTillFromServer.Length < 2 Then
                            If My.Settings.activatedOn <> "" And EncryptionDecrytion.decryptValidTill(My.Settings.validTill) <> "" Then
                                Dim user As UserDetailsBean = New UserDetailsBean With {
                                    .fullName = My.Settings.fullName,
                                    .mobile = My.Settings.mobileNo,
                                    .email = My.Settings.email,
                                    .address = My.Settings.fullAddress,
                                    .howDidYouKnow = My.Settings.howYouKnowAboutUs,
                                    .examsYouArePreparing = My.Settings.examYouArePreparing,
                                    .dateWhenUserInstalled = My.Settings.dateWhenUserIntsalled,
                                    .activated = 5,
                                    .activatedOn = My.Settings.activatedOn,
                                    .validTill = EncryptionDecrytion.decryptValidTill(My.Settings.validTill)
                                    }
                                Dim response = client.Update(Of UserDetailsBean)("Users/" + My.Settings.userIdFromDateTime.ToString, user)
                                Dim validRemaining = utils.checkValidityExpiredOrNot(EncryptionDecrytion.decryptValidTill(My.Settings.validTill).Split("-"c), currentDateCurrent)
                                If Not validRemaining Then
                                    utils.softwareValidityExpired()
                                Else
                                    utils.checkValidTillAndCurrentDate(EncryptionDecrytion.decryptValidTill(My.Settings.validTill).Split("-"c), currentDateCurrent)
                                End If

                            Else
                                'no need to do anything

                            End If

                        Else
                            ' A server date exists, so it is checked first. An expired server date
                            ' ends validity regardless of the local copy.
                            My.Settings.validTillFetchedFromServer = True
                            Dim validRemaining = utils.checkValidityExpiredOrNot(validTillFromServer.Split("-"c), currentDateCurrent)
                            If Not validRemaining Then
                                utils.softwareValidityExpired()
                            Else
                                ' Only when online validation is enabled does the server date
                                ' replace the stored encrypted date. Otherwise the stored local
                                ' date must also pass.
                                If My.Resources.isOnlineValidationAllowed = "True" Then
                                    My.Settings.validTill = EncryptionDecrytion.encryptValidTill(validTillFromServer)
                                    utils.checkValidTillAndCurrentDate(validTillFromServer.Split("-"c), currentDateCurrent)
                                Else
                                    Dim validRemainingAsPerUtility = utils.checkValidityExpiredOrNot(EncryptionDecrytion.decryptValidTill(My.Settings.validTill).Split("-"c), currentDateCurrent)
                                    If Not validRemainingAsPerUtility Then
                                        utils.softwareValidityExpired()
                                    Else
                                        utils.checkValidTillAndCurrentDate(EncryptionDecrytion.decryptValidTill(My.Settings.validTill).Split("-"c), currentDateCurrent)
                                    End If
                                End If

                            End If
                        End If
                    Else
                    End If
                Else
                    'Generating first time
                    statusCodeOfDataDownload = 200
                End If
                'Message Response
                Dim messageResponse As FirebaseResponse = client.Get("messageToAllUsers")
                Dim messageObj = messageResponse.ResultAs(Of MessageToUser)
                ' A new, non-empty message moves the current one into oldMessageToUser and turns
                ' the dialog on. An empty server message always turns the dialog off, whether or
                ' not it changed.
                If My.Settings.messageToUser <> messageObj.message Then
                    If messageObj.message = "" Then
                        My.Settings.showUserMessageDialog = False
                    Else
                        My.Settings.oldMessageToUser = My.Settings.messageToUser
                        My.Settings.messageToUser = messageObj.message
                        My.Settings.showUserMessageDialog = True
                    End If
                Else
                    If messageObj.message = "" Then
                        My.Settings.showUserMessageDialog = False
                    End If
                End If
                'Software Version Response
                Dim softwareVersionResponse As FirebaseResponse = client.Get("softwareVersion")
                Dim versiontText As String = softwareVersionResponse.ResultAs(Of String)
                My.Settings.newSoftwareVersion = versiontText
                ' On a first run with no recorded version, the old version is set equal to the new
                ' one, so the two settings match.
                If My.Settings.oldSoftwareVersion = "" Then
                    My.Settings.oldSoftwareVersion = My.Settings.newSoftwareVersion
                End If
                ' For example, with 200 from the user lookup, 200 from the message and 200 from
                ' the version, the total is 600 and the splash proceeds. Any non-200 status leaves
                ' the total different from 600.
                statusCodeOfDataDownload = statusCodeOfDataDownload + messageResponse.StatusCode + softwareVersionResponse.StatusCode
            Else
                ' Without a connection, validity is judged only from the stored encrypted date,
                ' and 600 is set so the splash never waits on the network.
                Dim validRemaining = utils.checkValidityExpiredOrNot(EncryptionDecrytion.decryptValidTill(My.Settings.validTill).Split("-"c), dateUtil.currentDate.Split("-"c))
                If Not validRemaining Then
                    utils.softwareValidityExpired()
                Else

                    utils.checkValidTillAndCurrentDate(EncryptionDecrytion.decryptValidTill(My.Settings.validTill).Split("-"c), dateUtil.currentDate.Split("-"c))
                End If
                statusCodeOfDataDownload = 600
            End If
        Catch ex As Exception
            ' Any failure above falls back to the local date check. Failures in that check are
            ' swallowed too, and 600 is still set, so Timer1 always leaves the splash.
            Try
                Dim validRemaining = utils.checkValidityExpiredOrNot(EncryptionDecrytion.decryptValidTill(My.Settings.validTill).Split("-"c), dateUtil.currentDate.Split("-"c))
                If Not validRemaining Then
                    utils.softwareValidityExpired()
                Else
                    utils.checkValidTillAndCurrentDate(EncryptionDecrytion.decryptValidTill(My.Settings.validTill).Split("-"c), dateUtil.currentDate.Split("-"c))
                End If
            Catch ex2 As Exception
            End Try
            statusCodeOfDataDownload = 600
        End Try
    End Sub
End Class
