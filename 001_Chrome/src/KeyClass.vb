''' <summary>
''' Holds four key strings, kept as passed; examSelection.getKey joins tb1 to tb4 in that order.
''' </summary>
Public Class KeyClass
    Public tb1 As String
    Public tb2 As String
    Public tb3 As String
    Public tb4 As String

    Public Sub New(tb1 As String, tb2 As String, tb3 As String, tb4 As String)
        Me.tb1 = tb1
        Me.tb2 = tb2
        Me.tb3 = tb3
        Me.tb4 = tb4
    End Sub
End Class
