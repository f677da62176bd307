<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class typingForm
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
        Me.components = New System.ComponentModel.Container()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.userName = New System.Windows.Forms.Label()
        Me.paraName = New System.Windows.Forms.Label()
        Me.timeLeftLabel = New System.Windows.Forms.Label()
        Me.inbuiltRemington = New System.Windows.Forms.CheckBox()
        Me.submit = New System.Windows.Forms.Button()
        Me.paragraph = New System.Windows.Forms.RichTextBox()
        Me.typingBox = New System.Windows.Forms.RichTextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.TableLayoutPanel1.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.FlowLayoutPanel1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.paragraph, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.typingBox, 0, 2)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(800, 561)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.userName)
        Me.FlowLayoutPanel1.Controls.Add(Me.paraName)
        Me.FlowLayoutPanel1.Controls.Add(Me.timeLeftLabel)
        Me.FlowLayoutPanel1.Controls.Add(Me.inbuiltRemington)
        Me.FlowLayoutPanel1.Controls.Add(Me.submit)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.TabIndex = 0
        '
        'userName
        '
        Me.userName.AutoSize = True
        Me.userName.Margin = New System.Windows.Forms.Padding(3, 8, 20, 0)
        Me.userName.Name = "userName"
        Me.userName.TabIndex = 0
        '
        'paraName
        '
        Me.paraName.AutoSize = True
        Me.paraName.Margin = New System.Windows.Forms.Padding(3, 8, 20, 0)
        Me.paraName.Name = "paraName"
        Me.paraName.TabIndex = 1
        '
        'timeLeftLabel
        '
        Me.timeLeftLabel.AutoSize = True
        Me.timeLeftLabel.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.timeLeftLabel.Margin = New System.Windows.Forms.Padding(3, 8, 20, 0)
        Me.timeLeftLabel.Name = "timeLeftLabel"
        Me.timeLeftLabel.TabIndex = 2
        '
        'inbuiltRemington
        '
        Me.inbuiltRemington.AutoSize = True
        Me.inbuiltRemington.Margin = New System.Windows.Forms.Padding(3, 6, 20, 0)
        Me.inbuiltRemington.Name = "inbuiltRemington"
        Me.inbuiltRemington.TabIndex = 3
        Me.inbuiltRemington.TabStop = False
        Me.inbuiltRemington.Text = "Inbuilt Remington Gail"
        Me.inbuiltRemington.UseVisualStyleBackColor = True
        '
        'submit
        '
        Me.submit.Name = "submit"
        Me.submit.Size = New System.Drawing.Size(100, 32)
        Me.submit.TabIndex = 4
        Me.submit.TabStop = False
        Me.submit.Text = "Submit"
        Me.submit.UseVisualStyleBackColor = True
        '
        'paragraph
        '
        Me.paragraph.Dock = System.Windows.Forms.DockStyle.Fill
        Me.paragraph.Name = "paragraph"
        Me.paragraph.ReadOnly = True
        Me.paragraph.TabIndex = 1
        Me.paragraph.TabStop = False
        Me.paragraph.Text = ""
        '
        'typingBox
        '
        Me.typingBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.typingBox.Name = "typingBox"
        Me.typingBox.ShortcutsEnabled = False
        Me.typingBox.TabIndex = 0
        Me.typingBox.Text = ""
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'typingForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 561)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "typingForm"
        Me.Text = "typingForm"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents FlowLayoutPanel1 As FlowLayoutPanel
    Friend WithEvents userName As Label
    Friend WithEvents paraName As Label
    Friend WithEvents timeLeftLabel As Label
    Friend WithEvents inbuiltRemington As CheckBox
    Friend WithEvents submit As Button
    Friend WithEvents paragraph As RichTextBox
    Friend WithEvents typingBox As RichTextBox
    Friend WithEvents Timer1 As Timer
End Class
