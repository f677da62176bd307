''' <summary>
''' Shows a grid of six paid plans and opens each plan's payment page in a browser when that row's
''' Buy Now cell is clicked. For one particular application name in the resources, it opens a
''' different activation form instead and closes itself. The Load handler fills the grid. The click
''' handler then picks a payment link by row index, so the row order in Load must match the link
''' order in the handler.
''' </summary>
Public Class activateSoftwareForm
    ''' <summary>
    ''' Read from resources when the form is constructed, then used for both the window title and
    ''' the name label.
    ''' </summary>
    Dim appName As String = My.Resources.application_name



    Private Sub activateSoftware_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' When the name matches, the form opens activationProcessAnother and closes during Load,
        ' so the grid is never filled.
        If My.Resources.application_name = "Job Seeker Adda" Then
            UtilityMethods.openForm(activationProcessAnother)
            Me.Close()
        Else

            Me.Text = appName
            applicationName.Text = appName
            ' The developer name and mobile resources are joined with no separator, so any spacing
            ' must already be in the resource text.
            developerAddress.Text = My.Resources.developer_name + My.Resources.mobile
            ' Each row holds serial, price, duration and button text, in that order. Column index
            ' 3 is the Buy Now cell that the click handler tests.
            DataGridView1.Rows.Add(1, 199, "1 Month", "Buy Now")
            DataGridView1.Rows.Add(2, 299, "2 Month", "Buy Now")
            DataGridView1.Rows.Add(3, 399, "3 Month", "Buy Now")
            DataGridView1.Rows.Add(4, 499, "6 Month", "Buy Now")
            DataGridView1.Rows.Add(5, 599, "12 Month", "Buy Now")
            DataGridView1.Rows.Add(6, 799, "24 Month", "Buy Now")
            ' Overwrites the first column with the 1-based row position, so the serial shown never
            ' depends on the value passed to Add. For example, row index 3 shows 4.
            For i As Integer = 0 To DataGridView1.Rows.Count - 1
                DataGridView1.Rows(i).Height = 27
                DataGridView1.Rows(i).Cells(0).Value = i + 1
            Next

        End If


    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        ' Only column 3 reacts to a click. Clicks in other columns, or on the header row (RowIndex
        ' -1), fall through every branch and do nothing.
        If (e.RowIndex = 0 And e.ColumnIndex = 3) Then
            Try
                ' If starting the first browser throws, the second is tried, then the third. An
                ' exception from the third is not caught and leaves the event handler.
                System.Diagnostics.Process.Start("chrome.exe", "https://pay.example/plan-1")
            Catch ex As Exception
                Try
                    System.Diagnostics.Process.Start("firefox.exe", "https://pay.example/plan-1")
                Catch ex2 As Exception
                    System.Diagnostics.Process.Start("iexplore.exe", "https://pay.example/plan-1")
                End Try
            End Try
        ElseIf (e.RowIndex = 1 And e.ColumnIndex = 3) Then
            Try
                System.Diagnostics.Process.Start("chrome.exe", "https://pay.example/plan-2")
            Catch ex As Exception
                Try
                    System.Diagnostics.Process.Start("firefox.exe", "https://pay.example/plan-2")
                Catch ex2 As Exception
                    System.Diagnostics.Process.Start("iexplore.exe", "https://pay.example/plan-2")
                End Try
            End Try
        ElseIf (e.RowIndex = 2 And e.ColumnIndex = 3) Then
            Try
                System.Diagnostics.Process.Start("chrome.exe", "https://pay.example/plan-3")
            Catch ex As Exception
                Try
                    System.Diagnostics.Process.Start("firefox.exe", "https://pay.example/plan-3")
                Catch ex2 As Exception
                    System.Diagnostics.Process.Start("iexplore.exe", "https://pay.example/plan-3")
                End Try
            End Try
        ElseIf (e.RowIndex = 3 And e.ColumnIndex = 3) Then
            Try
                System.Diagnostics.Process.Start("chrome.exe", "https://pay.example/plan-4")
            Catch ex As Exception
                Try
                    System.Diagnostics.Process.Start("firefox.exe", "https://pay.example/plan-4")
                Catch ex2 As Exception
                    System.Diagnostics.Process.Start("iexplore.exe", "https://pay.example/plan-4")
                End Try
            End Try
        ElseIf (e.RowIndex = 4 And e.ColumnIndex = 3) Then
            Try
                System.Diagnostics.Process.Start("chrome.exe", "https://pay.example/plan-5")
            Catch ex As Exception
                Try
                    System.Diagnostics.Process.Start("firefox.exe", "https://pay.example/plan-5")
                Catch ex2 As Exception
                    System.Diagnostics.Process.Start("iexplore.exe", "https://pay.example/plan-5")
                End Try
            End Try
        ElseIf (e.RowIndex = 5 And e.ColumnIndex = 3) Then
            Try
                System.Diagnostics.Process.Start("chrome.exe", "https://pay.example/plan-6")
            Catch ex As Exception
                Try
                    System.Diagnostics.Process.Start("firefox.exe", "https://pay.example/plan-6")
                Catch ex2 As Exception
                    System.Diagnostics.Process.Start("iexplore.exe", "https://pay.example/plan-6")
                End Try
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Empty handler, so the panel keeps its default painting.
    ''' </summary>
    Private Sub Panel1_Paint(sender As Object, e As PaintEventArgs) Handles Panel1.Paint

    End Sub
End Class
