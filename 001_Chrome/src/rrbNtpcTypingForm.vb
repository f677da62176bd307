''' <summary>
''' Derives from typingForm and adds no members in this declaration, so typingForm supplies its
''' behaviour.
''' </summary>
Public Class rrbNtpcTypingForm
    Inherits typingForm
End Class
