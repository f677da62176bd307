<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dictationForm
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
        Me.durationLabel = New System.Windows.Forms.Label()
        Me.dictationContent = New System.Windows.Forms.TextBox()
        Me.submitDictation = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'applicationName
        '
        Me.applicationName.BackColor = System.Drawing.Color.LightSeaGreen
        Me.applicationName.Dock = System.Windows.Forms.DockStyle.Top
        Me.applicationName.Font = New System.Drawing.Font("Calibri", 48.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.applicationName.ForeColor = System.Drawing.Color.White
        Me.applicationName.Name = "applicationName"
        Me.applicationName.Size = New System.Drawing.Size(800, 84)
        Me.applicationName.TabIndex = 0
        Me.applicationName.Text = "Label1"
        Me.applicationName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'durationLabel
        '
        Me.durationLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.durationLabel.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.durationLabel.Name = "durationLabel"
        Me.durationLabel.Size = New System.Drawing.Size(800, 40)
        Me.durationLabel.TabIndex = 1
        Me.durationLabel.Text = "Duration :"
        Me.durationLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dictationContent
        '
        Me.dictationContent.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dictationContent.Multiline = True
        Me.dictationContent.Name = "dictationContent"
        Me.dictationContent.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dictationContent.TabIndex = 2
        '
        'submitDictation
        '
        Me.submitDictation.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.submitDictation.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.submitDictation.Name = "submitDictation"
        Me.submitDictation.Size = New System.Drawing.Size(800, 40)
        Me.submitDictation.TabIndex = 3
        Me.submitDictation.Text = "Submit"
        Me.submitDictation.UseVisualStyleBackColor = True
        '
        'dictationForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 561)
        Me.Controls.Add(Me.dictationContent)
        Me.Controls.Add(Me.submitDictation)
        Me.Controls.Add(Me.durationLabel)
        Me.Controls.Add(Me.applicationName)
        Me.Name = "dictationForm"
        Me.Text = "dictationForm"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents applicationName As Label
    Friend WithEvents durationLabel As Label
    Friend WithEvents dictationContent As TextBox
    Friend WithEvents submitDictation As Button
End Class
