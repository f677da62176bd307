<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class examSelection
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.applicationName = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.mpHighCourt = New System.Windows.Forms.Button()
        Me.mpCpct = New System.Windows.Forms.Button()
        Me.rrbNtpc = New System.Windows.Forms.Button()
        Me.ssc = New System.Windows.Forms.Button()
        Me.otherExams = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.liveTest = New System.Windows.Forms.Button()
        Me.updateNow = New System.Windows.Forms.Button()
        Me.updateFiles = New System.Windows.Forms.Button()
        Me.results = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'applicationName
        '
        Me.applicationName.BackColor = System.Drawing.Color.LightSeaGreen
        Me.applicationName.Dock = System.Windows.Forms.DockStyle.Top
        Me.applicationName.Font = New System.Drawing.Font("Calibri", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.applicationName.ForeColor = System.Drawing.Color.White
        Me.applicationName.Location = New System.Drawing.Point(0, 0)
        Me.applicationName.Name = "applicationName"
        Me.applicationName.Size = New System.Drawing.Size(600, 65)
        Me.applicationName.TabIndex = 0
        Me.applicationName.Text = "Label1"
        Me.applicationName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(30, 85)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(151, 23)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Choose Your Exam :"
        '
        'mpHighCourt
        '
        Me.mpHighCourt.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mpHighCourt.Location = New System.Drawing.Point(30, 120)
        Me.mpHighCourt.Name = "mpHighCourt"
        Me.mpHighCourt.Size = New System.Drawing.Size(175, 40)
        Me.mpHighCourt.TabIndex = 2
        Me.mpHighCourt.Text = "MP High Court"
        Me.mpHighCourt.UseVisualStyleBackColor = True
        '
        'mpCpct
        '
        Me.mpCpct.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mpCpct.Location = New System.Drawing.Point(212, 120)
        Me.mpCpct.Name = "mpCpct"
        Me.mpCpct.Size = New System.Drawing.Size(175, 40)
        Me.mpCpct.TabIndex = 3
        Me.mpCpct.Text = "MP CPCT"
        Me.mpCpct.UseVisualStyleBackColor = True
        '
        'rrbNtpc
        '
        Me.rrbNtpc.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rrbNtpc.Location = New System.Drawing.Point(394, 120)
        Me.rrbNtpc.Name = "rrbNtpc"
        Me.rrbNtpc.Size = New System.Drawing.Size(175, 40)
        Me.rrbNtpc.TabIndex = 4
        Me.rrbNtpc.Text = "RRB NTPC"
        Me.rrbNtpc.UseVisualStyleBackColor = True
        '
        'ssc
        '
        Me.ssc.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ssc.Location = New System.Drawing.Point(30, 167)
        Me.ssc.Name = "ssc"
        Me.ssc.Size = New System.Drawing.Size(175, 40)
        Me.ssc.TabIndex = 5
        Me.ssc.Text = "SSC"
        Me.ssc.UseVisualStyleBackColor = True
        '
        'otherExams
        '
        Me.otherExams.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.otherExams.Location = New System.Drawing.Point(212, 167)
        Me.otherExams.Name = "otherExams"
        Me.otherExams.Size = New System.Drawing.Size(175, 40)
        Me.otherExams.TabIndex = 6
        Me.otherExams.Text = "Other Exams"
        Me.otherExams.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(30, 240)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 23)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "More :"
        '
        'liveTest
        '
        Me.liveTest.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.liveTest.Location = New System.Drawing.Point(30, 275)
        Me.liveTest.Name = "liveTest"
        Me.liveTest.Size = New System.Drawing.Size(130, 45)
        Me.liveTest.TabIndex = 8
        Me.liveTest.Text = "Live Test Dictation"
        Me.liveTest.UseVisualStyleBackColor = True
        '
        'updateNow
        '
        Me.updateNow.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.updateNow.Location = New System.Drawing.Point(167, 275)
        Me.updateNow.Name = "updateNow"
        Me.updateNow.Size = New System.Drawing.Size(130, 45)
        Me.updateNow.TabIndex = 9
        Me.updateNow.Text = "Update Now"
        Me.updateNow.UseVisualStyleBackColor = True
        '
        'updateFiles
        '
        Me.updateFiles.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.updateFiles.Location = New System.Drawing.Point(304, 275)
        Me.updateFiles.Name = "updateFiles"
        Me.updateFiles.Size = New System.Drawing.Size(130, 45)
        Me.updateFiles.TabIndex = 10
        Me.updateFiles.Text = "Update Application Files"
        Me.updateFiles.UseVisualStyleBackColor = True
        '
        'results
        '
        Me.results.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.results.Location = New System.Drawing.Point(441, 275)
        Me.results.Name = "results"
        Me.results.Size = New System.Drawing.Size(130, 45)
        Me.results.TabIndex = 11
        Me.results.Text = "Results"
        Me.results.UseVisualStyleBackColor = True
        '
        'examSelection
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(600, 360)
        Me.Controls.Add(Me.results)
        Me.Controls.Add(Me.updateFiles)
        Me.Controls.Add(Me.updateNow)
        Me.Controls.Add(Me.liveTest)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.otherExams)
        Me.Controls.Add(Me.ssc)
        Me.Controls.Add(Me.rrbNtpc)
        Me.Controls.Add(Me.mpCpct)
        Me.Controls.Add(Me.mpHighCourt)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.applicationName)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "examSelection"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "examSelection"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents applicationName As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents mpHighCourt As Button
    Friend WithEvents mpCpct As Button
    Friend WithEvents rrbNtpc As Button
    Friend WithEvents ssc As Button
    Friend WithEvents otherExams As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents liveTest As Button
    Friend WithEvents updateNow As Button
    Friend WithEvents updateFiles As Button
    Friend WithEvents results As Button
End Class
