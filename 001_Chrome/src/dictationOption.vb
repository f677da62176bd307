''' <summary>
''' A Form subclass with no members or handlers of its own.
''' </summary>
Public Class dictationOption
    Inherits Form
End Class
