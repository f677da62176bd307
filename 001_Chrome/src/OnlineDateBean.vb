''' <summary>
''' Holds one datetime string, which starts empty until it is set.
''' </summary>
Public Class OnlineDateBean
    Property datetime As String = ""
End Class
