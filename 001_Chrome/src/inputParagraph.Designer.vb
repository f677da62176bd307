<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class inputParagraph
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
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.languageCB = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.paragraphName = New System.Windows.Forms.TextBox()
        Me.saveParagraph = New System.Windows.Forms.Button()
        Me.paragraphContent = New System.Windows.Forms.TextBox()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'applicationName
        '
        Me.applicationName.BackColor = System.Drawing.Color.LightSeaGreen
        Me.applicationName.Dock = System.Windows.Forms.DockStyle.Top
        Me.applicationName.Font = New System.Drawing.Font("Calibri", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.applicationName.ForeColor = System.Drawing.Color.White
        Me.applicationName.Name = "applicationName"
        Me.applicationName.Size = New System.Drawing.Size(800, 70)
        Me.applicationName.TabIndex = 0
        Me.applicationName.Text = "Label1"
        Me.applicationName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.Label1)
        Me.FlowLayoutPanel1.Controls.Add(Me.languageCB)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label2)
        Me.FlowLayoutPanel1.Controls.Add(Me.paragraphName)
        Me.FlowLayoutPanel1.Controls.Add(Me.saveParagraph)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.FlowLayoutPanel1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(800, 40)
        Me.FlowLayoutPanel1.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Margin = New System.Windows.Forms.Padding(3, 8, 3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Language :"
        '
        'languageCB
        '
        Me.languageCB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.languageCB.Items.AddRange(New Object() {"Hindi", "English", "Hindi Krutidev"})
        Me.languageCB.Name = "languageCB"
        Me.languageCB.Size = New System.Drawing.Size(150, 27)
        Me.languageCB.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Margin = New System.Windows.Forms.Padding(3, 8, 3, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Paragraph Name :"
        '
        'paragraphName
        '
        Me.paragraphName.Name = "paragraphName"
        Me.paragraphName.Size = New System.Drawing.Size(200, 27)
        Me.paragraphName.TabIndex = 3
        '
        'saveParagraph
        '
        Me.saveParagraph.Name = "saveParagraph"
        Me.saveParagraph.Size = New System.Drawing.Size(100, 30)
        Me.saveParagraph.TabIndex = 5
        Me.saveParagraph.Text = "Save"
        Me.saveParagraph.UseVisualStyleBackColor = True
        '
        'paragraphContent
        '
        Me.paragraphContent.Dock = System.Windows.Forms.DockStyle.Fill
        Me.paragraphContent.Font = New System.Drawing.Font("Arial Unicode MS", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.paragraphContent.Multiline = True
        Me.paragraphContent.Name = "paragraphContent"
        Me.paragraphContent.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.paragraphContent.TabIndex = 4
        '
        'inputParagraph
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 500)
        Me.Controls.Add(Me.paragraphContent)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Controls.Add(Me.applicationName)
        Me.Name = "inputParagraph"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "inputParagraph"
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents applicationName As Label
    Friend WithEvents FlowLayoutPanel1 As FlowLayoutPanel
    Friend WithEvents Label1 As Label
    Friend WithEvents languageCB As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents paragraphName As TextBox
    Friend WithEvents saveParagraph As Button
    Friend WithEvents paragraphContent As TextBox
End Class
