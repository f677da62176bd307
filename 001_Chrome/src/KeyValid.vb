''' <summary>
''' Bundles a validity flag, an integer and a key string, each stored exactly as passed to the
''' constructor.
''' </summary>
Public Class KeyValid
    Public isEnteredKeyValid As Boolean
    Public enteredKeyValidity As Integer
    Public key As String

    Public Sub New(isEnteredKeyValid As Boolean, enteredKeyValidity As Integer, key As String)
        Me.isEnteredKeyValid = isEnteredKeyValid
        Me.enteredKeyValidity = enteredKeyValidity
        Me.key = key
    End Sub
End Class
