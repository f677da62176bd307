''' <summary>
''' Holds one user's profile and activation details as string properties, including dates and the
''' activation flag, each defaulting to an empty string.
''' </summary>
Public Class UserDetailsBean
    Property fullName As String = ""
    Property mobile As String = ""
    Property email As String = ""
    Property address As String = ""
    Property howDidYouKnow As String = ""
    Property examsYouArePreparing As String = ""
    Property userSystemId As String = ""
    Property dateWhenUserInstalled As String = ""
    Property activated As String = ""
    Property validTill As String = ""
    Property activatedOn As String = ""

End Class
