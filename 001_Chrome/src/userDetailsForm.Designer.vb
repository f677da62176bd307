<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class userDetailsForm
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
        Me.fullName = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.mobileNo = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.email = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.fullAddress = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.howYouKnowAboutUs = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.examYouArePreparing = New System.Windows.Forms.TextBox()
        Me.saveButton = New System.Windows.Forms.Button()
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
        Me.Label1.Size = New System.Drawing.Size(210, 23)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Full Name :"
        '
        'fullName
        '
        Me.fullName.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fullName.Location = New System.Drawing.Point(280, 85)
        Me.fullName.Name = "fullName"
        Me.fullName.Size = New System.Drawing.Size(290, 27)
        Me.fullName.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(30, 125)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(210, 23)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Mobile No :"
        '
        'mobileNo
        '
        Me.mobileNo.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mobileNo.Location = New System.Drawing.Point(280, 125)
        Me.mobileNo.Name = "mobileNo"
        Me.mobileNo.Size = New System.Drawing.Size(290, 27)
        Me.mobileNo.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(30, 165)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(210, 23)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Email :"
        '
        'email
        '
        Me.email.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.email.Location = New System.Drawing.Point(280, 165)
        Me.email.Name = "email"
        Me.email.Size = New System.Drawing.Size(290, 27)
        Me.email.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(30, 205)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(210, 23)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Full Address :"
        '
        'fullAddress
        '
        Me.fullAddress.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fullAddress.Location = New System.Drawing.Point(280, 205)
        Me.fullAddress.Name = "fullAddress"
        Me.fullAddress.Size = New System.Drawing.Size(290, 27)
        Me.fullAddress.TabIndex = 8
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(30, 245)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(210, 23)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "How did you know about us :"
        '
        'howYouKnowAboutUs
        '
        Me.howYouKnowAboutUs.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.howYouKnowAboutUs.Location = New System.Drawing.Point(280, 245)
        Me.howYouKnowAboutUs.Name = "howYouKnowAboutUs"
        Me.howYouKnowAboutUs.Size = New System.Drawing.Size(290, 27)
        Me.howYouKnowAboutUs.TabIndex = 10
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(30, 285)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(210, 23)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Exam you are preparing for :"
        '
        'examYouArePreparing
        '
        Me.examYouArePreparing.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.examYouArePreparing.Location = New System.Drawing.Point(280, 285)
        Me.examYouArePreparing.Name = "examYouArePreparing"
        Me.examYouArePreparing.Size = New System.Drawing.Size(290, 27)
        Me.examYouArePreparing.TabIndex = 12
        '
        'saveButton
        '
        Me.saveButton.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.saveButton.Location = New System.Drawing.Point(280, 330)
        Me.saveButton.Name = "saveButton"
        Me.saveButton.Size = New System.Drawing.Size(140, 40)
        Me.saveButton.TabIndex = 13
        Me.saveButton.Text = "Save"
        Me.saveButton.UseVisualStyleBackColor = True
        '
        'userDetailsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(600, 390)
        Me.Controls.Add(Me.saveButton)
        Me.Controls.Add(Me.examYouArePreparing)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.howYouKnowAboutUs)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.fullAddress)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.email)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.mobileNo)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.fullName)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.applicationName)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "userDetailsForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "userDetailsForm"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents applicationName As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents fullName As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents mobileNo As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents email As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents fullAddress As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents howYouKnowAboutUs As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents examYouArePreparing As TextBox
    Friend WithEvents saveButton As Button
End Class
