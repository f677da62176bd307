Public Class BrowserForm
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub BrowserForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim s = "https://results.example/?operation=1&date=01-09-2022&userId=xyz&correctWord=10&incorrectWord=11&fullName=Sample%20User&totalTimeTaken=10min"
        WebBrowser1.ObjectForScripting = True
        ' False opens the page inside this control instead of a new browser window.
        WebBrowser1.Navigate(s, False)
    End Sub
End Class
