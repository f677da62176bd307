''' <summary>
''' The validity checks; dates come as dd-MM-yyyy split on "-".
''' </summary>
Public Class Utility
    Inherits DateUtility

    ''' <summary>
    ''' Date takes year, month and day, so index 2 is the year; a validTill equal to today still
    ''' returns True, because the last day counts as valid.
    ''' </summary>
    Public Function checkValidityExpiredOrNot(validTill As String(), currentDate As String()) As Boolean
        Return New Date(validTill(2), validTill(1), validTill(0)) >= New Date(currentDate(2), currentDate(1), currentDate(0))
    End Function

    Public Sub softwareValidityExpired()
        My.Settings.activated = "0"
        My.Settings.validTill = ""
        MessageBox.Show("Your software validity has expired. Please activate it again.")
    End Sub

    Public Sub checkValidTillAndCurrentDate(validTill As String(), currentDate As String())
        ' This warns only on the exact last day; any earlier or later validTill passes silently.
        If New Date(validTill(2), validTill(1), validTill(0)) = New Date(currentDate(2), currentDate(1), currentDate(0)) Then
            MessageBox.Show("Your software validity ends today.")
        End If
    End Sub

End Class
