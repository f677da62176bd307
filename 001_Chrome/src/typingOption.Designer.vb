<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class typingOption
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(typingOption))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.developerAddress = New System.Windows.Forms.Label()
        Me.applicationName = New System.Windows.Forms.Label()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.applicationUsed = New System.Windows.Forms.Label()
        Me.helpButton = New System.Windows.Forms.Button()
        Me.settingsButton = New System.Windows.Forms.Button()
        Me.payNowButton = New System.Windows.Forms.Button()
        Me.activateSoftware = New System.Windows.Forms.Button()
        Me.notActivatedMessage = New System.Windows.Forms.Label()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.durationCB = New System.Windows.Forms.ComboBox()
        Me.testLanguageCB = New System.Windows.Forms.ComboBox()
        Me.selectParagraphCB = New System.Windows.Forms.ComboBox()
        Me.username = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.wordLimitTB = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.backspaceTypeCurrentBkSpcNotCount = New System.Windows.Forms.RadioButton()
        Me.backspaceTypeSpecial = New System.Windows.Forms.RadioButton()
        Me.backspaceTypeNormal = New System.Windows.Forms.RadioButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.backspaceCB = New System.Windows.Forms.CheckBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.autoscrollCB = New System.Windows.Forms.CheckBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.highlighterCB = New System.Windows.Forms.CheckBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.paragraphTypeShortLong = New System.Windows.Forms.ComboBox()
        Me.startTest = New System.Windows.Forms.Button()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.editPara = New System.Windows.Forms.Button()
        Me.inputPara = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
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
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(800, 607)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'developerAddress
        '
        Me.developerAddress.AutoSize = True
        Me.developerAddress.Dock = System.Windows.Forms.DockStyle.Fill
        Me.developerAddress.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.developerAddress.ForeColor = System.Drawing.Color.LightSeaGreen
        Me.developerAddress.Location = New System.Drawing.Point(3, 576)
        Me.developerAddress.Name = "developerAddress"
        Me.developerAddress.Size = New System.Drawing.Size(794, 31)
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
        Me.applicationName.Size = New System.Drawing.Size(794, 91)
        Me.applicationName.TabIndex = 1
        Me.applicationName.Text = "Label1"
        Me.applicationName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel5, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.notActivatedMessage, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel3, 0, 2)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 94)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 3
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(794, 479)
        Me.TableLayoutPanel2.TabIndex = 3
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 6
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 180.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.applicationUsed, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.helpButton, 4, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.settingsButton, 3, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.payNowButton, 1, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.activateSoftware, 2, 0)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel5.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 1
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(794, 35)
        Me.TableLayoutPanel5.TabIndex = 5
        '
        'applicationUsed
        '
        Me.applicationUsed.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.applicationUsed.AutoSize = True
        Me.applicationUsed.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.applicationUsed.Location = New System.Drawing.Point(3, 4)
        Me.applicationUsed.Name = "applicationUsed"
        Me.applicationUsed.Size = New System.Drawing.Size(165, 26)
        Me.applicationUsed.TabIndex = 6
        Me.applicationUsed.Text = "Application used :"
        Me.applicationUsed.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'helpButton
        '
        Me.helpButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.helpButton.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.helpButton.Location = New System.Drawing.Point(647, 3)
        Me.helpButton.Name = "helpButton"
        Me.helpButton.Size = New System.Drawing.Size(124, 29)
        Me.helpButton.TabIndex = 9
        Me.helpButton.TabStop = False
        Me.helpButton.Text = "Help"
        Me.helpButton.UseVisualStyleBackColor = True
        '
        'settingsButton
        '
        Me.settingsButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.settingsButton.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.settingsButton.Location = New System.Drawing.Point(517, 3)
        Me.settingsButton.Name = "settingsButton"
        Me.settingsButton.Size = New System.Drawing.Size(124, 29)
        Me.settingsButton.TabIndex = 7
        Me.settingsButton.TabStop = False
        Me.settingsButton.Text = "Settings"
        Me.settingsButton.UseVisualStyleBackColor = True
        '
        'payNowButton
        '
        Me.payNowButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.payNowButton.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.payNowButton.ForeColor = System.Drawing.Color.Black
        Me.payNowButton.Location = New System.Drawing.Point(207, 3)
        Me.payNowButton.Name = "payNowButton"
        Me.payNowButton.Size = New System.Drawing.Size(174, 29)
        Me.payNowButton.TabIndex = 8
        Me.payNowButton.TabStop = False
        Me.payNowButton.Text = "Activation Process ?"
        Me.payNowButton.UseVisualStyleBackColor = True
        '
        'activateSoftware
        '
        Me.activateSoftware.Dock = System.Windows.Forms.DockStyle.Fill
        Me.activateSoftware.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.activateSoftware.Location = New System.Drawing.Point(387, 3)
        Me.activateSoftware.Name = "activateSoftware"
        Me.activateSoftware.Size = New System.Drawing.Size(124, 29)
        Me.activateSoftware.TabIndex = 0
        Me.activateSoftware.TabStop = False
        Me.activateSoftware.Text = "Activate Software"
        Me.activateSoftware.UseVisualStyleBackColor = True
        '
        'notActivatedMessage
        '
        Me.notActivatedMessage.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.notActivatedMessage.AutoSize = True
        Me.notActivatedMessage.Font = New System.Drawing.Font("Calibri", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.notActivatedMessage.ForeColor = System.Drawing.Color.Red
        Me.notActivatedMessage.Location = New System.Drawing.Point(151, 36)
        Me.notActivatedMessage.Name = "notActivatedMessage"
        Me.notActivatedMessage.Size = New System.Drawing.Size(492, 26)
        Me.notActivatedMessage.TabIndex = 7
        Me.notActivatedMessage.Text = "Software not activated. (Only one paragraph will open)"
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TableLayoutPanel3.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.TableLayoutPanel4, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.startTest, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.TableLayoutPanel6, 0, 2)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(172, 67)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 3
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(450, 396)
        Me.TableLayoutPanel3.TabIndex = 6
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 49.77273!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.22727!))
        Me.TableLayoutPanel4.Controls.Add(Me.Label9, 0, 7)
        Me.TableLayoutPanel4.Controls.Add(Me.Label6, 0, 9)
        Me.TableLayoutPanel4.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Label2, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.Label3, 0, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.Label4, 0, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.durationCB, 1, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.testLanguageCB, 1, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.selectParagraphCB, 1, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.username, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Label5, 0, 5)
        Me.TableLayoutPanel4.Controls.Add(Me.Label7, 0, 6)
        Me.TableLayoutPanel4.Controls.Add(Me.Panel3, 1, 9)
        Me.TableLayoutPanel4.Controls.Add(Me.Label10, 0, 8)
        Me.TableLayoutPanel4.Controls.Add(Me.Panel1, 1, 8)
        Me.TableLayoutPanel4.Controls.Add(Me.Panel2, 1, 7)
        Me.TableLayoutPanel4.Controls.Add(Me.Panel4, 1, 6)
        Me.TableLayoutPanel4.Controls.Add(Me.Panel5, 1, 5)
        Me.TableLayoutPanel4.Controls.Add(Me.Label11, 0, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.paragraphTypeShortLong, 1, 3)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(5, 2)
        Me.TableLayoutPanel4.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 10
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 48.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 11.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(440, 320)
        Me.TableLayoutPanel4.TabIndex = 4
        '
        'Label9
        '
        Me.Label9.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(51, 216)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(165, 23)
        Me.Label9.TabIndex = 11
        Me.Label9.Text = "Backspace Allowed :"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(113, 293)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(103, 23)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Word Limit :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(152, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Name :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(128, 36)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 23)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Duration :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(90, 68)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(126, 23)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Test Language :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(68, 132)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(148, 23)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Select Paragraph :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'durationCB
        '
        Me.durationCB.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.durationCB.DropDownHeight = 150
        Me.durationCB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.durationCB.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.durationCB.FormattingEnabled = True
        Me.durationCB.IntegralHeight = False
        Me.durationCB.Location = New System.Drawing.Point(222, 35)
        Me.durationCB.Name = "durationCB"
        Me.durationCB.Size = New System.Drawing.Size(207, 27)
        Me.durationCB.TabIndex = 4
        '
        'testLanguageCB
        '
        Me.testLanguageCB.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.testLanguageCB.DropDownHeight = 150
        Me.testLanguageCB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.testLanguageCB.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.testLanguageCB.FormattingEnabled = True
        Me.testLanguageCB.IntegralHeight = False
        Me.testLanguageCB.Location = New System.Drawing.Point(222, 67)
        Me.testLanguageCB.Name = "testLanguageCB"
        Me.testLanguageCB.Size = New System.Drawing.Size(207, 27)
        Me.testLanguageCB.TabIndex = 5
        '
        'selectParagraphCB
        '
        Me.selectParagraphCB.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.selectParagraphCB.DropDownHeight = 150
        Me.selectParagraphCB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.selectParagraphCB.DropDownWidth = 400
        Me.selectParagraphCB.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectParagraphCB.FormattingEnabled = True
        Me.selectParagraphCB.IntegralHeight = False
        Me.selectParagraphCB.Location = New System.Drawing.Point(222, 131)
        Me.selectParagraphCB.Name = "selectParagraphCB"
        Me.selectParagraphCB.Size = New System.Drawing.Size(207, 27)
        Me.selectParagraphCB.TabIndex = 6
        '
        'username
        '
        Me.username.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.username.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.username.Location = New System.Drawing.Point(222, 3)
        Me.username.Name = "username"
        Me.username.Size = New System.Drawing.Size(207, 27)
        Me.username.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(66, 162)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(150, 23)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Word Highlighter :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(119, 189)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(97, 23)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "Autoscroll :"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Controls.Add(Me.wordLimitTB)
        Me.Panel3.Location = New System.Drawing.Point(219, 289)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(213, 31)
        Me.Panel3.TabIndex = 13
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(109, 7)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(93, 18)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "0 For no limit."
        '
        'wordLimitTB
        '
        Me.wordLimitTB.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wordLimitTB.Location = New System.Drawing.Point(3, 5)
        Me.wordLimitTB.Name = "wordLimitTB"
        Me.wordLimitTB.Size = New System.Drawing.Size(102, 23)
        Me.wordLimitTB.TabIndex = 0
        '
        'Label10
        '
        Me.Label10.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(77, 253)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(139, 23)
        Me.Label10.TabIndex = 17
        Me.Label10.Text = "Backspace Type :"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.backspaceTypeCurrentBkSpcNotCount)
        Me.Panel1.Controls.Add(Me.backspaceTypeSpecial)
        Me.Panel1.Controls.Add(Me.backspaceTypeNormal)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(219, 241)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(221, 48)
        Me.Panel1.TabIndex = 18
        '
        'backspaceTypeCurrentBkSpcNotCount
        '
        Me.backspaceTypeCurrentBkSpcNotCount.AutoSize = True
        Me.backspaceTypeCurrentBkSpcNotCount.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.backspaceTypeCurrentBkSpcNotCount.Location = New System.Drawing.Point(3, 27)
        Me.backspaceTypeCurrentBkSpcNotCount.Name = "backspaceTypeCurrentBkSpcNotCount"
        Me.backspaceTypeCurrentBkSpcNotCount.Size = New System.Drawing.Size(217, 17)
        Me.backspaceTypeCurrentBkSpcNotCount.TabIndex = 2
        Me.backspaceTypeCurrentBkSpcNotCount.TabStop = True
        Me.backspaceTypeCurrentBkSpcNotCount.Text = "Current word not count (MP Highcout JJA)"
        Me.backspaceTypeCurrentBkSpcNotCount.UseVisualStyleBackColor = True
        '
        'backspaceTypeSpecial
        '
        Me.backspaceTypeSpecial.AutoSize = True
        Me.backspaceTypeSpecial.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.backspaceTypeSpecial.Location = New System.Drawing.Point(70, 6)
        Me.backspaceTypeSpecial.Name = "backspaceTypeSpecial"
        Me.backspaceTypeSpecial.Size = New System.Drawing.Size(137, 17)
        Me.backspaceTypeSpecial.TabIndex = 1
        Me.backspaceTypeSpecial.TabStop = True
        Me.backspaceTypeSpecial.Text = "Not allowed after space"
        Me.backspaceTypeSpecial.UseVisualStyleBackColor = True
        '
        'backspaceTypeNormal
        '
        Me.backspaceTypeNormal.AutoSize = True
        Me.backspaceTypeNormal.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.backspaceTypeNormal.Location = New System.Drawing.Point(3, 6)
        Me.backspaceTypeNormal.Name = "backspaceTypeNormal"
        Me.backspaceTypeNormal.Size = New System.Drawing.Size(60, 17)
        Me.backspaceTypeNormal.TabIndex = 0
        Me.backspaceTypeNormal.TabStop = True
        Me.backspaceTypeNormal.Text = "Normal"
        Me.backspaceTypeNormal.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.backspaceCB)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(219, 214)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(221, 27)
        Me.Panel2.TabIndex = 19
        '
        'backspaceCB
        '
        Me.backspaceCB.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.backspaceCB.AutoSize = True
        Me.backspaceCB.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.backspaceCB.Location = New System.Drawing.Point(3, 7)
        Me.backspaceCB.Name = "backspaceCB"
        Me.backspaceCB.Size = New System.Drawing.Size(70, 19)
        Me.backspaceCB.TabIndex = 16
        Me.backspaceCB.Text = "On / Off"
        Me.backspaceCB.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.autoscrollCB)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(219, 187)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(221, 27)
        Me.Panel4.TabIndex = 20
        '
        'autoscrollCB
        '
        Me.autoscrollCB.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.autoscrollCB.AutoSize = True
        Me.autoscrollCB.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.autoscrollCB.Location = New System.Drawing.Point(3, 7)
        Me.autoscrollCB.Name = "autoscrollCB"
        Me.autoscrollCB.Size = New System.Drawing.Size(70, 19)
        Me.autoscrollCB.TabIndex = 15
        Me.autoscrollCB.Text = "On / Off"
        Me.autoscrollCB.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.highlighterCB)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(219, 160)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(221, 27)
        Me.Panel5.TabIndex = 21
        '
        'highlighterCB
        '
        Me.highlighterCB.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.highlighterCB.AutoSize = True
        Me.highlighterCB.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.highlighterCB.Location = New System.Drawing.Point(3, 7)
        Me.highlighterCB.Name = "highlighterCB"
        Me.highlighterCB.Size = New System.Drawing.Size(70, 19)
        Me.highlighterCB.TabIndex = 14
        Me.highlighterCB.Text = "On / Off"
        Me.highlighterCB.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(83, 100)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(133, 23)
        Me.Label11.TabIndex = 22
        Me.Label11.Text = "Paragraph Size :"
        '
        'paragraphTypeShortLong
        '
        Me.paragraphTypeShortLong.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.paragraphTypeShortLong.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.paragraphTypeShortLong.FormattingEnabled = True
        Me.paragraphTypeShortLong.Location = New System.Drawing.Point(222, 99)
        Me.paragraphTypeShortLong.Name = "paragraphTypeShortLong"
        Me.paragraphTypeShortLong.Size = New System.Drawing.Size(207, 27)
        Me.paragraphTypeShortLong.TabIndex = 23
        '
        'startTest
        '
        Me.startTest.Dock = System.Windows.Forms.DockStyle.Fill
        Me.startTest.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.startTest.Location = New System.Drawing.Point(2, 325)
        Me.startTest.Margin = New System.Windows.Forms.Padding(1)
        Me.startTest.Name = "startTest"
        Me.startTest.Size = New System.Drawing.Size(446, 33)
        Me.startTest.TabIndex = 5
        Me.startTest.Text = "Start Test"
        Me.startTest.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.ColumnCount = 2
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.editPara, 1, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.inputPara, 0, 0)
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(1, 360)
        Me.TableLayoutPanel6.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 1
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(448, 35)
        Me.TableLayoutPanel6.TabIndex = 7
        '
        'editPara
        '
        Me.editPara.Dock = System.Windows.Forms.DockStyle.Fill
        Me.editPara.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editPara.Location = New System.Drawing.Point(225, 1)
        Me.editPara.Margin = New System.Windows.Forms.Padding(1)
        Me.editPara.Name = "editPara"
        Me.editPara.Size = New System.Drawing.Size(222, 33)
        Me.editPara.TabIndex = 7
        Me.editPara.Text = "Edit Paragraph"
        Me.editPara.UseVisualStyleBackColor = True
        '
        'inputPara
        '
        Me.inputPara.Dock = System.Windows.Forms.DockStyle.Fill
        Me.inputPara.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.inputPara.Location = New System.Drawing.Point(1, 1)
        Me.inputPara.Margin = New System.Windows.Forms.Padding(1)
        Me.inputPara.Name = "inputPara"
        Me.inputPara.Size = New System.Drawing.Size(222, 33)
        Me.inputPara.TabIndex = 6
        Me.inputPara.Text = "Input Paragraph"
        Me.inputPara.UseVisualStyleBackColor = True
        '
        'typingOption
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 607)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "typingOption"
        Me.Text = "Typing Option Form"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents applicationName As Label
    Friend WithEvents developerAddress As Label
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel5 As TableLayoutPanel
    Friend WithEvents applicationUsed As Label
    Friend WithEvents activateSoftware As Button
    Friend WithEvents notActivatedMessage As Label
    Friend WithEvents settingsButton As Button
    Friend WithEvents payNowButton As Button
    Friend WithEvents helpButton As Button
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel4 As TableLayoutPanel
    Friend WithEvents Label6 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents durationCB As ComboBox
    Friend WithEvents testLanguageCB As ComboBox
    Friend WithEvents selectParagraphCB As ComboBox
    Friend WithEvents username As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Label8 As Label
    Friend WithEvents wordLimitTB As TextBox
    Friend WithEvents startTest As Button
    Friend WithEvents TableLayoutPanel6 As TableLayoutPanel
    Friend WithEvents editPara As Button
    Friend WithEvents inputPara As Button
    Friend WithEvents Label9 As Label
    Friend WithEvents highlighterCB As CheckBox
    Friend WithEvents autoscrollCB As CheckBox
    Friend WithEvents backspaceCB As CheckBox
    Friend WithEvents Label10 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents backspaceTypeSpecial As RadioButton
    Friend WithEvents backspaceTypeNormal As RadioButton
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Panel4 As Panel
    Friend WithEvents Panel5 As Panel
    Friend WithEvents backspaceTypeCurrentBkSpcNotCount As RadioButton
    Friend WithEvents Label11 As Label
    Friend WithEvents paragraphTypeShortLong As ComboBox
End Class
