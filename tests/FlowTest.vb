Imports System.Reflection

''' <summary>
''' Base of the screen tests: waits for the screen that the program opens next, and closes every
''' form still open after each test.
''' </summary>
Public MustInherit Class FlowTest
    Implements IDisposable

    Protected Shared Function Opened(screen As Type, Optional seconds As Integer = 10) As Form
        Dim find = Function() Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType() = screen)
        Assert.True(Dialogs.PumpUntil(Function() find() IsNot Nothing, seconds), screen.Name & " did not open")
        Return find()
    End Function

    Protected Shared Function Opened(Of T As Form)(Optional seconds As Integer = 10) As T
        Return Opened(GetType(T), seconds)
    End Function

    ' xunit runs a shadow copy of the program; installed, it runs from its folder, the working directory.
    Protected Shared Sub RunFromWorkingDirectory(form As Form)
        form.GetType().GetField("directoryPath", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(form, Directory.GetCurrentDirectory())
    End Sub

    Protected Shared Function TempFolder() As String
        Return Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            f.Close()
        Next
    End Sub
End Class
