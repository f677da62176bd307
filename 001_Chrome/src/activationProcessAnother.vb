''' <summary>
''' Adds nothing to activationForm; it is the same screen under another class name.
''' </summary>
Public Class activationProcessAnother
    Inherits activationForm
End Class
