<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class typingResponse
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(typingResponse))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.developerAddress = New System.Windows.Forms.Label()
        Me.applicationName = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.label = New System.Windows.Forms.Label()
        Me.incorrectWord = New System.Windows.Forms.Label()
        Me.correctWord = New System.Windows.Forms.Label()
        Me.keystrokeCount = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.userName = New System.Windows.Forms.Label()
        Me.duration = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.backspaceCount = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.paraType = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.paraName = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.grossSpeed = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.netSpeed = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.accuracy = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.timeTaken = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.totalWords = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.pendingWords = New System.Windows.Forms.Label()
        Me.givenContent = New System.Windows.Forms.RichTextBox()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.input = New System.Windows.Forms.Button()
        Me.userResponse = New System.Windows.Forms.RichTextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.developerAddress, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.applicationName, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 80.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(800, 657)
        Me.TableLayoutPanel1.TabIndex = 5
        '
        'developerAddress
        '
        Me.developerAddress.AutoSize = True
        Me.developerAddress.Dock = System.Windows.Forms.DockStyle.Fill
        Me.developerAddress.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.developerAddress.ForeColor = System.Drawing.Color.LightSeaGreen
        Me.developerAddress.Location = New System.Drawing.Point(3, 623)
        Me.developerAddress.Name = "developerAddress"
        Me.developerAddress.Size = New System.Drawing.Size(794, 34)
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
        Me.applicationName.Size = New System.Drawing.Size(794, 98)
        Me.applicationName.TabIndex = 1
        Me.applicationName.Text = "Label1"
        Me.applicationName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(Me.TableLayoutPanel2)
        Me.Panel1.Location = New System.Drawing.Point(3, 101)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(794, 519)
        Me.Panel1.TabIndex = 3
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TableLayoutPanel2.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel3, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.givenContent, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel4, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.userResponse, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Button1, 0, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(48, 3)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 5
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 235.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(693, 630)
        Me.TableLayoutPanel2.TabIndex = 4
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 4
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.label, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.incorrectWord, 3, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.correctWord, 1, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.keystrokeCount, 3, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Label1, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.userName, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.duration, 3, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label9, 0, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.backspaceCount, 1, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Label7, 2, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.Label6, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Label3, 2, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Label19, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.paraType, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label21, 2, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.paraName, 3, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label16, 0, 6)
        Me.TableLayoutPanel3.Controls.Add(Me.grossSpeed, 1, 6)
        Me.TableLayoutPanel3.Controls.Add(Me.Label18, 2, 6)
        Me.TableLayoutPanel3.Controls.Add(Me.netSpeed, 3, 6)
        Me.TableLayoutPanel3.Controls.Add(Me.Label14, 2, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.accuracy, 3, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.Label12, 0, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.timeTaken, 1, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.Label2, 0, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.totalWords, 1, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.Label5, 2, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.pendingWords, 3, 4)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(4, 41)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 7
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(685, 229)
        Me.TableLayoutPanel3.TabIndex = 2
        '
        'label
        '
        Me.label.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.label.AutoSize = True
        Me.label.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label.Location = New System.Drawing.Point(104, 4)
        Me.label.Name = "label"
        Me.label.Size = New System.Drawing.Size(64, 23)
        Me.label.TabIndex = 4
        Me.label.Text = "Name :"
        '
        'incorrectWord
        '
        Me.incorrectWord.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.incorrectWord.AutoSize = True
        Me.incorrectWord.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.incorrectWord.ForeColor = System.Drawing.Color.Red
        Me.incorrectWord.Location = New System.Drawing.Point(516, 100)
        Me.incorrectWord.Name = "incorrectWord"
        Me.incorrectWord.Size = New System.Drawing.Size(122, 23)
        Me.incorrectWord.TabIndex = 12
        Me.incorrectWord.Text = "incorrectWord"
        '
        'correctWord
        '
        Me.correctWord.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.correctWord.AutoSize = True
        Me.correctWord.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.correctWord.ForeColor = System.Drawing.Color.Green
        Me.correctWord.Location = New System.Drawing.Point(174, 100)
        Me.correctWord.Name = "correctWord"
        Me.correctWord.Size = New System.Drawing.Size(108, 23)
        Me.correctWord.TabIndex = 15
        Me.correctWord.Text = "correctWord"
        '
        'keystrokeCount
        '
        Me.keystrokeCount.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.keystrokeCount.AutoSize = True
        Me.keystrokeCount.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.keystrokeCount.Location = New System.Drawing.Point(516, 68)
        Me.keystrokeCount.Name = "keystrokeCount"
        Me.keystrokeCount.Size = New System.Drawing.Size(82, 23)
        Me.keystrokeCount.TabIndex = 3
        Me.keystrokeCount.Text = "keyCount"
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(422, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Duration :"
        '
        'userName
        '
        Me.userName.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.userName.AutoSize = True
        Me.userName.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.userName.Location = New System.Drawing.Point(174, 4)
        Me.userName.Name = "userName"
        Me.userName.Size = New System.Drawing.Size(89, 23)
        Me.userName.TabIndex = 5
        Me.userName.Text = "userName"
        '
        'duration
        '
        Me.duration.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.duration.AutoSize = True
        Me.duration.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.duration.Location = New System.Drawing.Point(516, 4)
        Me.duration.Name = "duration"
        Me.duration.Size = New System.Drawing.Size(77, 23)
        Me.duration.TabIndex = 9
        Me.duration.Text = "duration"
        '
        'Label9
        '
        Me.Label9.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Green
        Me.Label9.Location = New System.Drawing.Point(47, 100)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(121, 23)
        Me.Label9.TabIndex = 11
        Me.Label9.Text = "Correct word :"
        '
        'backspaceCount
        '
        Me.backspaceCount.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.backspaceCount.AutoSize = True
        Me.backspaceCount.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.backspaceCount.Location = New System.Drawing.Point(174, 68)
        Me.backspaceCount.Name = "backspaceCount"
        Me.backspaceCount.Size = New System.Drawing.Size(92, 23)
        Me.backspaceCount.TabIndex = 21
        Me.backspaceCount.Text = "backCount"
        '
        'Label7
        '
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Red
        Me.Label7.Location = New System.Drawing.Point(375, 100)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(135, 23)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Incorrect word :"
        '
        'Label6
        '
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(21, 68)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(147, 23)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Backspace count :"
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(367, 68)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(143, 23)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Keystroke count :"
        '
        'Label19
        '
        Me.Label19.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(29, 36)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(139, 23)
        Me.Label19.TabIndex = 22
        Me.Label19.Text = "Paragraph Type :"
        '
        'paraType
        '
        Me.paraType.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.paraType.AutoSize = True
        Me.paraType.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.paraType.Location = New System.Drawing.Point(174, 36)
        Me.paraType.Name = "paraType"
        Me.paraType.Size = New System.Drawing.Size(70, 23)
        Me.paraType.TabIndex = 23
        Me.paraType.Text = "Label20"
        '
        'Label21
        '
        Me.Label21.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(362, 36)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(148, 23)
        Me.Label21.TabIndex = 24
        Me.Label21.Text = "Paragraph Name :"
        '
        'paraName
        '
        Me.paraName.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.paraName.AutoSize = True
        Me.paraName.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.paraName.Location = New System.Drawing.Point(516, 36)
        Me.paraName.Name = "paraName"
        Me.paraName.Size = New System.Drawing.Size(70, 23)
        Me.paraName.TabIndex = 25
        Me.paraName.Text = "Label22"
        '
        'Label16
        '
        Me.Label16.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(54, 199)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(114, 23)
        Me.Label16.TabIndex = 20
        Me.Label16.Text = "Gross speed :"
        '
        'grossSpeed
        '
        Me.grossSpeed.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.grossSpeed.AutoSize = True
        Me.grossSpeed.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grossSpeed.Location = New System.Drawing.Point(174, 199)
        Me.grossSpeed.Name = "grossSpeed"
        Me.grossSpeed.Size = New System.Drawing.Size(99, 23)
        Me.grossSpeed.TabIndex = 7
        Me.grossSpeed.Text = "grossSpeed"
        '
        'Label18
        '
        Me.Label18.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(414, 199)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(96, 23)
        Me.Label18.TabIndex = 18
        Me.Label18.Text = "Net speed :"
        '
        'netSpeed
        '
        Me.netSpeed.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.netSpeed.AutoSize = True
        Me.netSpeed.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.netSpeed.Location = New System.Drawing.Point(516, 199)
        Me.netSpeed.Name = "netSpeed"
        Me.netSpeed.Size = New System.Drawing.Size(82, 23)
        Me.netSpeed.TabIndex = 10
        Me.netSpeed.Text = "netSpeed"
        '
        'Label14
        '
        Me.Label14.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(421, 164)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(89, 23)
        Me.Label14.TabIndex = 14
        Me.Label14.Text = "Accuracy :"
        '
        'accuracy
        '
        Me.accuracy.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.accuracy.AutoSize = True
        Me.accuracy.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.accuracy.Location = New System.Drawing.Point(516, 164)
        Me.accuracy.Name = "accuracy"
        Me.accuracy.Size = New System.Drawing.Size(78, 23)
        Me.accuracy.TabIndex = 17
        Me.accuracy.Text = "accuracy"
        '
        'Label12
        '
        Me.Label12.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(66, 164)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(102, 23)
        Me.Label12.TabIndex = 16
        Me.Label12.Text = "Time taken :"
        '
        'timeTaken
        '
        Me.timeTaken.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.timeTaken.AutoSize = True
        Me.timeTaken.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.timeTaken.Location = New System.Drawing.Point(174, 164)
        Me.timeTaken.Name = "timeTaken"
        Me.timeTaken.Size = New System.Drawing.Size(89, 23)
        Me.timeTaken.TabIndex = 19
        Me.timeTaken.Text = "timeTaken"
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(60, 132)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(108, 23)
        Me.Label2.TabIndex = 26
        Me.Label2.Text = "Total words :"
        '
        'totalWords
        '
        Me.totalWords.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.totalWords.AutoSize = True
        Me.totalWords.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totalWords.Location = New System.Drawing.Point(174, 132)
        Me.totalWords.Name = "totalWords"
        Me.totalWords.Size = New System.Drawing.Size(96, 23)
        Me.totalWords.TabIndex = 27
        Me.totalWords.Text = "totalWords"
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(376, 132)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(134, 23)
        Me.Label5.TabIndex = 28
        Me.Label5.Text = "Pending words :"
        '
        'pendingWords
        '
        Me.pendingWords.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.pendingWords.AutoSize = True
        Me.pendingWords.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pendingWords.Location = New System.Drawing.Point(516, 132)
        Me.pendingWords.Name = "pendingWords"
        Me.pendingWords.Size = New System.Drawing.Size(123, 23)
        Me.pendingWords.TabIndex = 29
        Me.pendingWords.Text = "pendingWords"
        '
        'givenContent
        '
        Me.givenContent.Dock = System.Windows.Forms.DockStyle.Fill
        Me.givenContent.Font = New System.Drawing.Font("Arial Unicode MS", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.givenContent.Location = New System.Drawing.Point(4, 277)
        Me.givenContent.Name = "givenContent"
        Me.givenContent.ShortcutsEnabled = False
        Me.givenContent.Size = New System.Drawing.Size(685, 152)
        Me.givenContent.TabIndex = 3
        Me.givenContent.TabStop = False
        Me.givenContent.Text = ""
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.input, 1, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(1, 592)
        Me.TableLayoutPanel4.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(691, 37)
        Me.TableLayoutPanel4.TabIndex = 4
        '
        'input
        '
        Me.input.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.input.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.input.Location = New System.Drawing.Point(572, 2)
        Me.input.Margin = New System.Windows.Forms.Padding(2)
        Me.input.Name = "input"
        Me.input.Size = New System.Drawing.Size(117, 32)
        Me.input.TabIndex = 1
        Me.input.TabStop = False
        Me.input.Text = "Next Paragraph"
        Me.input.UseVisualStyleBackColor = True
        '
        'userResponse
        '
        Me.userResponse.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userResponse.Font = New System.Drawing.Font("Arial Unicode MS", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.userResponse.Location = New System.Drawing.Point(4, 436)
        Me.userResponse.Name = "userResponse"
        Me.userResponse.ShortcutsEnabled = False
        Me.userResponse.Size = New System.Drawing.Size(685, 152)
        Me.userResponse.TabIndex = 5
        Me.userResponse.TabStop = False
        Me.userResponse.Text = ""
        '
        'Button1
        '
        Me.Button1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Button1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(572, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(117, 30)
        Me.Button1.TabIndex = 6
        Me.Button1.TabStop = False
        Me.Button1.Text = "Next Paragraph"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'typingResponse
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 657)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "typingResponse"
        Me.Text = "Typing Response Form"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents developerAddress As Label
    Friend WithEvents applicationName As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents label As Label
    Friend WithEvents incorrectWord As Label
    Friend WithEvents correctWord As Label
    Friend WithEvents keystrokeCount As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents userName As Label
    Friend WithEvents duration As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents backspaceCount As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents paraType As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents paraName As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents grossSpeed As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents netSpeed As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents accuracy As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents timeTaken As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents totalWords As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents pendingWords As Label
    Friend WithEvents givenContent As RichTextBox
    Friend WithEvents TableLayoutPanel4 As TableLayoutPanel
    Friend WithEvents input As Button
    Friend WithEvents userResponse As RichTextBox
    Friend WithEvents Button1 As Button
End Class
