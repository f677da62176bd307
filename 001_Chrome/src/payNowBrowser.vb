''' <summary>
''' Form with an empty Load handler, so loading it runs nothing.
''' </summary>
Public Class payNowBrowser

    Private Sub payNowBrowser_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
