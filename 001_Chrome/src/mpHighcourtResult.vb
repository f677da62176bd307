''' <summary>
''' Declares a form type that derives from Form and adds no members in this declaration.
''' </summary>
Public Class mpHighcourtResult
    Inherits Form
End Class
