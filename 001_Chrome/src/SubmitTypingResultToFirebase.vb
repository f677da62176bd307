Imports FireSharp.Config

''' <summary>
''' Stores a live test's typing result under the user's id, when online.
''' </summary>
Public Class SubmitTypingResultToFirebase

    Public Shared Sub submitDataToServer(correctWords As String, incorrectWords As String, timeTaken As String)
        Dim dateUtil As New DateUtility
        ' When the connection check fails, nothing is sent or kept, so that result is dropped.
        If dateUtil.haveInternetConnection() Then
            Dim client As New FireSharp.FirebaseClient(New FirebaseConfig With {
                .AuthSecret = My.Resources.firebaseAuthSecret,
                .BasePath = My.Resources.firebaseBasePath
            })
            ' Set replaces the whole node at this path, so each submission overwrites the user's
            ' earlier result instead of adding another.
            client.Set(Of Object)("LiveTestResult/" & My.Settings.userIdFromDateTime, New With {
                .fullName = My.Settings.fullName,
                .date = dateUtil.liveDateIfNetIsOnOtherwiseSystemDate(),
                .correctWord = correctWords,
                .incorrectWord = incorrectWords,
                .totalTimeTaken = timeTaken
            })
        End If
    End Sub

End Class
