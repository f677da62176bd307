Imports System.Reflection

''' <summary>
''' Closes the message boxes that the program's code shows while a test runs, keeping their texts,
''' and pumps the message loop until a condition holds.
''' </summary>
Public Module Dialogs
    Public ReadOnly Messages As New List(Of String)
    Private WithEvents closer As Timer

    Public Sub Watch()
        Messages.Clear()
        If closer Is Nothing Then
            closer = New Timer With {.Interval = 30}
            closer.Start()
        End If
    End Sub

    Private Sub closer_Tick(sender As Object, e As EventArgs) Handles closer.Tick
        For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
            Messages.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)))
            box.DialogResult = DialogResult.OK
        Next
    End Sub

    Public Function PumpUntil(condition As Func(Of Boolean), Optional seconds As Integer = 10) As Boolean
        Dim until = Date.Now.AddSeconds(seconds)
        While Not condition() AndAlso Date.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
        Return condition()
    End Function
End Module
