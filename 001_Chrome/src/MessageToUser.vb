''' <summary>
''' Holds one message string, which starts empty instead of Nothing.
''' </summary>
Public Class MessageToUser
    Property message As String = ""
End Class
