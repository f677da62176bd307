''' <summary>
''' Declares a form type that derives from Form and adds no members in this declaration.
''' </summary>
Public Class rrbNtpcTypingResponse
    Inherits Form
End Class
