''' <summary>
''' Show opens the form modelessly, so the caller continues at once and usually closes itself next.
''' </summary>
Module UtilityMethods
    Public Sub openForm(ByVal form As Form)
        form.Show()
    End Sub
End Module
