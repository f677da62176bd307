''' <summary>
''' Holds a name and four word counts for one dictation result, with every count starting at zero.
''' </summary>
Public Class LiveDictationResultBean
    Public Property fullName As String = ""
    Public Property correctWords As Integer = 0
    Public Property incorrectWords As Integer = 0
    Public Property ommitedWords As Integer = 0
    Public Property remainingWords As Integer = 0

End Class
