<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class setting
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(setting))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.developerAddress = New System.Windows.Forms.Label()
        Me.applicationName = New System.Windows.Forms.Label()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.windows7plus = New System.Windows.Forms.RadioButton()
        Me.windows7 = New System.Windows.Forms.RadioButton()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.setWordLimit = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.nightMode = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.defaultUserName = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.autoScroll = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.saveSettings = New System.Windows.Forms.Button()
        Me.backspace = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.highlighter = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.backspaceTypeSpecial = New System.Windows.Forms.RadioButton()
        Me.backspaceTypeNormal = New System.Windows.Forms.RadioButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.developerAddress, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.applicationName, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 80.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(800, 481)
        Me.TableLayoutPanel1.TabIndex = 3
        '
        'developerAddress
        '
        Me.developerAddress.AutoSize = True
        Me.developerAddress.Dock = System.Windows.Forms.DockStyle.Fill
        Me.developerAddress.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.developerAddress.ForeColor = System.Drawing.Color.LightSeaGreen
        Me.developerAddress.Location = New System.Drawing.Point(3, 456)
        Me.developerAddress.Name = "developerAddress"
        Me.developerAddress.Size = New System.Drawing.Size(794, 25)
        Me.developerAddress.TabIndex = 2
        Me.developerAddress.Text = "Label1"
        Me.developerAddress.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'applicationName
        '
        Me.applicationName.AutoSize = True
        Me.applicationName.BackColor = System.Drawing.Color.LightSeaGreen
        Me.applicationName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.applicationName.Font = New System.Drawing.Font("Calibri", 48.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.applicationName.ForeColor = System.Drawing.Color.White
        Me.applicationName.Location = New System.Drawing.Point(3, 0)
        Me.applicationName.Name = "applicationName"
        Me.applicationName.Size = New System.Drawing.Size(794, 72)
        Me.applicationName.TabIndex = 1
        Me.applicationName.Text = "Label1"
        Me.applicationName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Panel1, 0, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(84, 87)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 57.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(632, 354)
        Me.TableLayoutPanel2.TabIndex = 3
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.setWordLimit)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.nightMode)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.defaultUserName)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.autoScroll)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.saveSettings)
        Me.Panel1.Controls.Add(Me.backspace)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.highlighter)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(626, 348)
        Me.Panel1.TabIndex = 0
        '
        'windows7plus
        '
        Me.windows7plus.AutoSize = True
        Me.windows7plus.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.windows7plus.Location = New System.Drawing.Point(135, 3)
        Me.windows7plus.Name = "windows7plus"
        Me.windows7plus.Size = New System.Drawing.Size(124, 27)
        Me.windows7plus.TabIndex = 16
        Me.windows7plus.TabStop = True
        Me.windows7plus.Text = "Windows 7+"
        Me.windows7plus.UseVisualStyleBackColor = True
        '
        'windows7
        '
        Me.windows7.AutoSize = True
        Me.windows7.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.windows7.Location = New System.Drawing.Point(3, 3)
        Me.windows7.Name = "windows7"
        Me.windows7.Size = New System.Drawing.Size(115, 27)
        Me.windows7.TabIndex = 15
        Me.windows7.TabStop = True
        Me.windows7.Text = "Windows 7"
        Me.windows7.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(20, 208)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(158, 23)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Operation System :"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(241, 273)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(185, 13)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Enter between 0 to 999 ( 0 for no limit)"
        '
        'setWordLimit
        '
        Me.setWordLimit.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.setWordLimit.Location = New System.Drawing.Point(244, 239)
        Me.setWordLimit.Name = "setWordLimit"
        Me.setWordLimit.Size = New System.Drawing.Size(209, 31)
        Me.setWordLimit.TabIndex = 12
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(20, 240)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(131, 23)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Set Word Limit :"
        '
        'nightMode
        '
        Me.nightMode.AutoSize = True
        Me.nightMode.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nightMode.Location = New System.Drawing.Point(244, 175)
        Me.nightMode.Name = "nightMode"
        Me.nightMode.Size = New System.Drawing.Size(92, 27)
        Me.nightMode.TabIndex = 10
        Me.nightMode.Text = "ON/OFF"
        Me.nightMode.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(20, 176)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(109, 23)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Night Mode :"
        '
        'defaultUserName
        '
        Me.defaultUserName.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.defaultUserName.Location = New System.Drawing.Point(244, 14)
        Me.defaultUserName.Name = "defaultUserName"
        Me.defaultUserName.Size = New System.Drawing.Size(209, 31)
        Me.defaultUserName.TabIndex = 8
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(20, 15)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(164, 23)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Default User Name :"
        '
        'autoScroll
        '
        Me.autoScroll.AutoSize = True
        Me.autoScroll.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.autoScroll.Location = New System.Drawing.Point(244, 79)
        Me.autoScroll.Name = "autoScroll"
        Me.autoScroll.Size = New System.Drawing.Size(92, 27)
        Me.autoScroll.TabIndex = 6
        Me.autoScroll.Text = "ON/OFF"
        Me.autoScroll.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(20, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(102, 23)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Auto Scroll :"
        '
        'saveSettings
        '
        Me.saveSettings.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.saveSettings.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.saveSettings.Location = New System.Drawing.Point(526, 299)
        Me.saveSettings.Name = "saveSettings"
        Me.saveSettings.Size = New System.Drawing.Size(85, 34)
        Me.saveSettings.TabIndex = 4
        Me.saveSettings.Text = "Save Settings"
        Me.saveSettings.UseVisualStyleBackColor = True
        '
        'backspace
        '
        Me.backspace.AutoSize = True
        Me.backspace.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.backspace.Location = New System.Drawing.Point(244, 111)
        Me.backspace.Name = "backspace"
        Me.backspace.Size = New System.Drawing.Size(92, 27)
        Me.backspace.TabIndex = 3
        Me.backspace.Text = "ON/OFF"
        Me.backspace.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(20, 112)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(99, 23)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Backspace :"
        '
        'highlighter
        '
        Me.highlighter.AutoSize = True
        Me.highlighter.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.highlighter.Location = New System.Drawing.Point(244, 47)
        Me.highlighter.Name = "highlighter"
        Me.highlighter.Size = New System.Drawing.Size(92, 27)
        Me.highlighter.TabIndex = 1
        Me.highlighter.Text = "ON/OFF"
        Me.highlighter.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(20, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(150, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Word Highlighter :"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(20, 144)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(199, 23)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "Default Backspace Type :"
        '
        'backspaceTypeSpecial
        '
        Me.backspaceTypeSpecial.AutoSize = True
        Me.backspaceTypeSpecial.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.backspaceTypeSpecial.Location = New System.Drawing.Point(135, 3)
        Me.backspaceTypeSpecial.Name = "backspaceTypeSpecial"
        Me.backspaceTypeSpecial.Size = New System.Drawing.Size(209, 27)
        Me.backspaceTypeSpecial.TabIndex = 19
        Me.backspaceTypeSpecial.TabStop = True
        Me.backspaceTypeSpecial.Text = "Not allowed after space"
        Me.backspaceTypeSpecial.UseVisualStyleBackColor = True
        '
        'backspaceTypeNormal
        '
        Me.backspaceTypeNormal.AutoSize = True
        Me.backspaceTypeNormal.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.backspaceTypeNormal.Location = New System.Drawing.Point(3, 2)
        Me.backspaceTypeNormal.Name = "backspaceTypeNormal"
        Me.backspaceTypeNormal.Size = New System.Drawing.Size(85, 27)
        Me.backspaceTypeNormal.TabIndex = 18
        Me.backspaceTypeNormal.TabStop = True
        Me.backspaceTypeNormal.Text = "Normal"
        Me.backspaceTypeNormal.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.backspaceTypeNormal)
        Me.Panel2.Controls.Add(Me.backspaceTypeSpecial)
        Me.Panel2.Location = New System.Drawing.Point(241, 141)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(367, 33)
        Me.Panel2.TabIndex = 20
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.windows7)
        Me.Panel3.Controls.Add(Me.windows7plus)
        Me.Panel3.Location = New System.Drawing.Point(241, 203)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(367, 33)
        Me.Panel3.TabIndex = 21
        '
        'setting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 481)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "setting"
        Me.Text = "setting"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents developerAddress As Label
    Friend WithEvents applicationName As Label
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents backspace As CheckBox
    Friend WithEvents Label2 As Label
    Friend WithEvents highlighter As CheckBox
    Friend WithEvents Label1 As Label
    Friend WithEvents saveSettings As Button
    Friend WithEvents autoScroll As CheckBox
    Friend WithEvents Label3 As Label
    Friend WithEvents defaultUserName As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents nightMode As CheckBox
    Friend WithEvents Label5 As Label
    Friend WithEvents setWordLimit As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents windows7plus As RadioButton
    Friend WithEvents windows7 As RadioButton
    Friend WithEvents Label8 As Label
    Friend WithEvents backspaceTypeSpecial As RadioButton
    Friend WithEvents backspaceTypeNormal As RadioButton
    Friend WithEvents Label9 As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Panel2 As Panel
End Class
