''' <summary>
''' Declares a form that has no fields, methods or event handlers.
''' </summary>
Public Class dictationRecheck
    Inherits Form
End Class
