<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class schedit
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(schedit))
        Me.tlpMain = New System.Windows.Forms.TableLayoutPanel()
        Me.flpTopDown = New System.Windows.Forms.FlowLayoutPanel()
        Me.lblTitle = New ReaLTaiizor.Controls.DungeonLabel()
        Me.flpLeftRight = New System.Windows.Forms.FlowLayoutPanel()
        Me.flpStartRecTopDown = New System.Windows.Forms.FlowLayoutPanel()
        Me.lblStartRecording = New ReaLTaiizor.Controls.DungeonLabel()
        Me.dtpStartRecordingDate = New System.Windows.Forms.DateTimePicker()
        Me.dtpStartRecordingTime = New System.Windows.Forms.DateTimePicker()
        Me.flpStopRecTopDown = New System.Windows.Forms.FlowLayoutPanel()
        Me.DungeonLabel2 = New ReaLTaiizor.Controls.DungeonLabel()
        Me.dtpStopRecordingDate = New System.Windows.Forms.DateTimePicker()
        Me.dtpStopRecordingTime = New System.Windows.Forms.DateTimePicker()
        Me.flpChannelPostAction = New System.Windows.Forms.FlowLayoutPanel()
        Me.DungeonLabel3 = New ReaLTaiizor.Controls.DungeonLabel()
        Me.tbChannelProg = New ReaLTaiizor.Controls.DungeonTextBox()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.lblPostAction = New ReaLTaiizor.Controls.DungeonLabel()
        Me.cbPostAction = New ReaLTaiizor.Controls.DungeonComboBox()
        Me.flpRepeatButton = New System.Windows.Forms.FlowLayoutPanel()
        Me.cbRepeat = New ReaLTaiizor.Controls.HopeCheckBox()
        Me.flpRepeatPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.flpRepeat = New System.Windows.Forms.FlowLayoutPanel()
        Me.DungeonLabel10 = New ReaLTaiizor.Controls.DungeonLabel()
        Me.DungeonLabel8 = New ReaLTaiizor.Controls.DungeonLabel()
        Me.numDays = New System.Windows.Forms.NumericUpDown()
        Me.DungeonLabel9 = New ReaLTaiizor.Controls.DungeonLabel()
        Me.DungeonLabel11 = New ReaLTaiizor.Controls.DungeonLabel()
        Me.numRepeat = New System.Windows.Forms.NumericUpDown()
        Me.FlowLayoutPanel3 = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnSave = New ReaLTaiizor.Controls.HopeRoundButton()
        Me.btnDeleteScheduleItem = New ReaLTaiizor.Controls.HopeRoundButton()
        Me.btnCloseCancel = New ReaLTaiizor.Controls.HopeRoundButton()
        Me.tlpMain.SuspendLayout()
        Me.flpTopDown.SuspendLayout()
        Me.flpLeftRight.SuspendLayout()
        Me.flpStartRecTopDown.SuspendLayout()
        Me.flpStopRecTopDown.SuspendLayout()
        Me.flpChannelPostAction.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.flpRepeatButton.SuspendLayout()
        Me.flpRepeatPanel.SuspendLayout()
        Me.flpRepeat.SuspendLayout()
        CType(Me.numDays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numRepeat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlowLayoutPanel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpMain
        '
        Me.tlpMain.ColumnCount = 3
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpMain.Controls.Add(Me.flpTopDown, 1, 1)
        Me.tlpMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpMain.Location = New System.Drawing.Point(0, 0)
        Me.tlpMain.Name = "tlpMain"
        Me.tlpMain.RowCount = 3
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpMain.Size = New System.Drawing.Size(823, 413)
        Me.tlpMain.TabIndex = 0
        '
        'flpTopDown
        '
        Me.flpTopDown.Controls.Add(Me.lblTitle)
        Me.flpTopDown.Controls.Add(Me.flpLeftRight)
        Me.flpTopDown.Controls.Add(Me.flpRepeatButton)
        Me.flpTopDown.Controls.Add(Me.FlowLayoutPanel3)
        Me.flpTopDown.Dock = System.Windows.Forms.DockStyle.Fill
        Me.flpTopDown.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.flpTopDown.Location = New System.Drawing.Point(23, 23)
        Me.flpTopDown.Name = "flpTopDown"
        Me.flpTopDown.Size = New System.Drawing.Size(777, 367)
        Me.flpTopDown.TabIndex = 2
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblTitle.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.lblTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.lblTitle.Location = New System.Drawing.Point(3, 0)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(121, 20)
        Me.lblTitle.TabIndex = 0
        Me.lblTitle.Text = "Schedule Details"
        '
        'flpLeftRight
        '
        Me.flpLeftRight.Controls.Add(Me.flpStartRecTopDown)
        Me.flpLeftRight.Controls.Add(Me.flpStopRecTopDown)
        Me.flpLeftRight.Controls.Add(Me.flpChannelPostAction)
        Me.flpLeftRight.Location = New System.Drawing.Point(3, 40)
        Me.flpLeftRight.Margin = New System.Windows.Forms.Padding(3, 20, 3, 3)
        Me.flpLeftRight.Name = "flpLeftRight"
        Me.flpLeftRight.Size = New System.Drawing.Size(773, 106)
        Me.flpLeftRight.TabIndex = 0
        '
        'flpStartRecTopDown
        '
        Me.flpStartRecTopDown.Controls.Add(Me.lblStartRecording)
        Me.flpStartRecTopDown.Controls.Add(Me.dtpStartRecordingDate)
        Me.flpStartRecTopDown.Controls.Add(Me.dtpStartRecordingTime)
        Me.flpStartRecTopDown.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.flpStartRecTopDown.Location = New System.Drawing.Point(3, 3)
        Me.flpStartRecTopDown.Name = "flpStartRecTopDown"
        Me.flpStartRecTopDown.Size = New System.Drawing.Size(127, 94)
        Me.flpStartRecTopDown.TabIndex = 0
        '
        'lblStartRecording
        '
        Me.lblStartRecording.AutoSize = True
        Me.lblStartRecording.BackColor = System.Drawing.Color.Transparent
        Me.lblStartRecording.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.lblStartRecording.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.lblStartRecording.Location = New System.Drawing.Point(3, 0)
        Me.lblStartRecording.Name = "lblStartRecording"
        Me.lblStartRecording.Size = New System.Drawing.Size(112, 20)
        Me.lblStartRecording.TabIndex = 0
        Me.lblStartRecording.Text = "Start Recording"
        '
        'dtpStartRecordingDate
        '
        Me.dtpStartRecordingDate.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.dtpStartRecordingDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpStartRecordingDate.Location = New System.Drawing.Point(3, 23)
        Me.dtpStartRecordingDate.Name = "dtpStartRecordingDate"
        Me.dtpStartRecordingDate.Size = New System.Drawing.Size(112, 27)
        Me.dtpStartRecordingDate.TabIndex = 1
        '
        'dtpStartRecordingTime
        '
        Me.dtpStartRecordingTime.CustomFormat = "HH:mm tt"
        Me.dtpStartRecordingTime.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.dtpStartRecordingTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpStartRecordingTime.Location = New System.Drawing.Point(3, 56)
        Me.dtpStartRecordingTime.Name = "dtpStartRecordingTime"
        Me.dtpStartRecordingTime.ShowUpDown = True
        Me.dtpStartRecordingTime.Size = New System.Drawing.Size(112, 27)
        Me.dtpStartRecordingTime.TabIndex = 2
        '
        'flpStopRecTopDown
        '
        Me.flpStopRecTopDown.Controls.Add(Me.DungeonLabel2)
        Me.flpStopRecTopDown.Controls.Add(Me.dtpStopRecordingDate)
        Me.flpStopRecTopDown.Controls.Add(Me.dtpStopRecordingTime)
        Me.flpStopRecTopDown.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.flpStopRecTopDown.Location = New System.Drawing.Point(136, 3)
        Me.flpStopRecTopDown.Name = "flpStopRecTopDown"
        Me.flpStopRecTopDown.Size = New System.Drawing.Size(127, 94)
        Me.flpStopRecTopDown.TabIndex = 1
        '
        'DungeonLabel2
        '
        Me.DungeonLabel2.AutoSize = True
        Me.DungeonLabel2.BackColor = System.Drawing.Color.Transparent
        Me.DungeonLabel2.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.DungeonLabel2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.DungeonLabel2.Location = New System.Drawing.Point(3, 0)
        Me.DungeonLabel2.Name = "DungeonLabel2"
        Me.DungeonLabel2.Size = New System.Drawing.Size(112, 20)
        Me.DungeonLabel2.TabIndex = 0
        Me.DungeonLabel2.Text = "Stop Recording"
        '
        'dtpStopRecordingDate
        '
        Me.dtpStopRecordingDate.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.dtpStopRecordingDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpStopRecordingDate.Location = New System.Drawing.Point(3, 23)
        Me.dtpStopRecordingDate.Name = "dtpStopRecordingDate"
        Me.dtpStopRecordingDate.Size = New System.Drawing.Size(112, 27)
        Me.dtpStopRecordingDate.TabIndex = 1
        '
        'dtpStopRecordingTime
        '
        Me.dtpStopRecordingTime.CustomFormat = "HH:mm tt"
        Me.dtpStopRecordingTime.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.dtpStopRecordingTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpStopRecordingTime.Location = New System.Drawing.Point(3, 56)
        Me.dtpStopRecordingTime.Name = "dtpStopRecordingTime"
        Me.dtpStopRecordingTime.ShowUpDown = True
        Me.dtpStopRecordingTime.Size = New System.Drawing.Size(112, 27)
        Me.dtpStopRecordingTime.TabIndex = 2
        '
        'flpChannelPostAction
        '
        Me.flpChannelPostAction.Controls.Add(Me.DungeonLabel3)
        Me.flpChannelPostAction.Controls.Add(Me.tbChannelProg)
        Me.flpChannelPostAction.Controls.Add(Me.FlowLayoutPanel1)
        Me.flpChannelPostAction.Location = New System.Drawing.Point(269, 3)
        Me.flpChannelPostAction.Name = "flpChannelPostAction"
        Me.flpChannelPostAction.Size = New System.Drawing.Size(497, 100)
        Me.flpChannelPostAction.TabIndex = 4
        '
        'DungeonLabel3
        '
        Me.DungeonLabel3.AutoSize = True
        Me.DungeonLabel3.BackColor = System.Drawing.Color.Transparent
        Me.DungeonLabel3.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.DungeonLabel3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.DungeonLabel3.Location = New System.Drawing.Point(3, 0)
        Me.DungeonLabel3.Name = "DungeonLabel3"
        Me.DungeonLabel3.Size = New System.Drawing.Size(154, 20)
        Me.DungeonLabel3.TabIndex = 2
        Me.DungeonLabel3.Text = "Channel / Programme"
        '
        'tbChannelProg
        '
        Me.tbChannelProg.BackColor = System.Drawing.Color.Transparent
        Me.tbChannelProg.BorderColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.tbChannelProg.EdgeColor = System.Drawing.Color.White
        Me.tbChannelProg.Enabled = False
        Me.tbChannelProg.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.tbChannelProg.ForeColor = System.Drawing.Color.DimGray
        Me.tbChannelProg.Location = New System.Drawing.Point(3, 23)
        Me.tbChannelProg.MaxLength = 32767
        Me.tbChannelProg.Multiline = False
        Me.tbChannelProg.Name = "tbChannelProg"
        Me.tbChannelProg.ReadOnly = False
        Me.tbChannelProg.Size = New System.Drawing.Size(490, 30)
        Me.tbChannelProg.TabIndex = 3
        Me.tbChannelProg.TabStop = False
        Me.tbChannelProg.TextAlignment = System.Windows.Forms.HorizontalAlignment.Left
        Me.tbChannelProg.UseSystemPasswordChar = False
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.lblPostAction)
        Me.FlowLayoutPanel1.Controls.Add(Me.cbPostAction)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(3, 59)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(490, 37)
        Me.FlowLayoutPanel1.TabIndex = 4
        '
        'lblPostAction
        '
        Me.lblPostAction.AutoSize = True
        Me.lblPostAction.BackColor = System.Drawing.Color.Transparent
        Me.lblPostAction.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.lblPostAction.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.lblPostAction.Location = New System.Drawing.Point(3, 3)
        Me.lblPostAction.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.lblPostAction.Name = "lblPostAction"
        Me.lblPostAction.Size = New System.Drawing.Size(155, 20)
        Me.lblPostAction.TabIndex = 3
        Me.lblPostAction.Text = "Post Recording Action"
        '
        'cbPostAction
        '
        Me.cbPostAction.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.cbPostAction.ColorA = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(132, Byte), Integer), CType(CType(85, Byte), Integer))
        Me.cbPostAction.ColorB = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.cbPostAction.ColorC = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.cbPostAction.ColorD = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.cbPostAction.ColorE = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.cbPostAction.ColorF = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.cbPostAction.ColorG = System.Drawing.Color.FromArgb(CType(CType(119, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.cbPostAction.ColorH = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.cbPostAction.ColorI = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.cbPostAction.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbPostAction.DropDownHeight = 100
        Me.cbPostAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPostAction.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.cbPostAction.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(97, Byte), Integer))
        Me.cbPostAction.FormattingEnabled = True
        Me.cbPostAction.HoverSelectionColor = System.Drawing.Color.Empty
        Me.cbPostAction.IntegralHeight = False
        Me.cbPostAction.ItemHeight = 20
        Me.cbPostAction.Location = New System.Drawing.Point(164, 3)
        Me.cbPostAction.Name = "cbPostAction"
        Me.cbPostAction.Size = New System.Drawing.Size(223, 26)
        Me.cbPostAction.StartIndex = 0
        Me.cbPostAction.TabIndex = 4
        '
        'flpRepeatButton
        '
        Me.flpRepeatButton.Controls.Add(Me.cbRepeat)
        Me.flpRepeatButton.Controls.Add(Me.flpRepeatPanel)
        Me.flpRepeatButton.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.flpRepeatButton.Location = New System.Drawing.Point(3, 152)
        Me.flpRepeatButton.Name = "flpRepeatButton"
        Me.flpRepeatButton.Size = New System.Drawing.Size(423, 147)
        Me.flpRepeatButton.TabIndex = 2
        Me.flpRepeatButton.Visible = False
        '
        'cbRepeat
        '
        Me.cbRepeat.AutoSize = True
        Me.cbRepeat.CheckedColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cbRepeat.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.cbRepeat.DisabledStringColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.cbRepeat.Enable = True
        Me.cbRepeat.EnabledCheckedColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cbRepeat.EnabledStringColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.cbRepeat.EnabledUncheckedColor = System.Drawing.Color.FromArgb(CType(CType(156, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.cbRepeat.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.cbRepeat.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(49, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.cbRepeat.Location = New System.Drawing.Point(3, 3)
        Me.cbRepeat.Name = "cbRepeat"
        Me.cbRepeat.Size = New System.Drawing.Size(165, 20)
        Me.cbRepeat.TabIndex = 0
        Me.cbRepeat.Text = "Repeat Recordings"
        Me.cbRepeat.UseVisualStyleBackColor = True
        '
        'flpRepeatPanel
        '
        Me.flpRepeatPanel.Controls.Add(Me.flpRepeat)
        Me.flpRepeatPanel.Location = New System.Drawing.Point(3, 34)
        Me.flpRepeatPanel.Name = "flpRepeatPanel"
        Me.flpRepeatPanel.Size = New System.Drawing.Size(405, 105)
        Me.flpRepeatPanel.TabIndex = 1
        Me.flpRepeatPanel.Visible = False
        '
        'flpRepeat
        '
        Me.flpRepeat.Controls.Add(Me.DungeonLabel10)
        Me.flpRepeat.Controls.Add(Me.DungeonLabel8)
        Me.flpRepeat.Controls.Add(Me.numDays)
        Me.flpRepeat.Controls.Add(Me.DungeonLabel9)
        Me.flpRepeat.Controls.Add(Me.DungeonLabel11)
        Me.flpRepeat.Controls.Add(Me.numRepeat)
        Me.flpRepeat.Location = New System.Drawing.Point(3, 3)
        Me.flpRepeat.Name = "flpRepeat"
        Me.flpRepeat.Size = New System.Drawing.Size(395, 94)
        Me.flpRepeat.TabIndex = 6
        '
        'DungeonLabel10
        '
        Me.DungeonLabel10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.DungeonLabel10.AutoSize = True
        Me.DungeonLabel10.BackColor = System.Drawing.Color.Transparent
        Me.flpRepeat.SetFlowBreak(Me.DungeonLabel10, True)
        Me.DungeonLabel10.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.DungeonLabel10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.DungeonLabel10.Location = New System.Drawing.Point(3, 3)
        Me.DungeonLabel10.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.DungeonLabel10.Name = "DungeonLabel10"
        Me.DungeonLabel10.Size = New System.Drawing.Size(162, 20)
        Me.DungeonLabel10.TabIndex = 7
        Me.DungeonLabel10.Text = "REPEAT RECORDINGS"
        Me.DungeonLabel10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DungeonLabel8
        '
        Me.DungeonLabel8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.DungeonLabel8.AutoSize = True
        Me.DungeonLabel8.BackColor = System.Drawing.Color.Transparent
        Me.DungeonLabel8.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.DungeonLabel8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.DungeonLabel8.Location = New System.Drawing.Point(32, 29)
        Me.DungeonLabel8.Margin = New System.Windows.Forms.Padding(32, 3, 3, 0)
        Me.DungeonLabel8.Name = "DungeonLabel8"
        Me.DungeonLabel8.Size = New System.Drawing.Size(95, 20)
        Me.DungeonLabel8.TabIndex = 4
        Me.DungeonLabel8.Text = "Repeat every"
        Me.DungeonLabel8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numDays
        '
        Me.numDays.Location = New System.Drawing.Point(133, 26)
        Me.numDays.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
        Me.numDays.Name = "numDays"
        Me.numDays.Size = New System.Drawing.Size(38, 23)
        Me.numDays.TabIndex = 10
        '
        'DungeonLabel9
        '
        Me.DungeonLabel9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.DungeonLabel9.AutoSize = True
        Me.DungeonLabel9.BackColor = System.Drawing.Color.Transparent
        Me.flpRepeat.SetFlowBreak(Me.DungeonLabel9, True)
        Me.DungeonLabel9.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.DungeonLabel9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.DungeonLabel9.Location = New System.Drawing.Point(177, 29)
        Me.DungeonLabel9.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.DungeonLabel9.Name = "DungeonLabel9"
        Me.DungeonLabel9.Size = New System.Drawing.Size(39, 20)
        Me.DungeonLabel9.TabIndex = 6
        Me.DungeonLabel9.Text = "days"
        Me.DungeonLabel9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DungeonLabel11
        '
        Me.DungeonLabel11.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.DungeonLabel11.AutoSize = True
        Me.DungeonLabel11.BackColor = System.Drawing.Color.Transparent
        Me.DungeonLabel11.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.DungeonLabel11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.DungeonLabel11.Location = New System.Drawing.Point(3, 58)
        Me.DungeonLabel11.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.DungeonLabel11.Name = "DungeonLabel11"
        Me.DungeonLabel11.Size = New System.Drawing.Size(127, 20)
        Me.DungeonLabel11.TabIndex = 8
        Me.DungeonLabel11.Text = "How many times?"
        Me.DungeonLabel11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numRepeat
        '
        Me.numRepeat.Location = New System.Drawing.Point(136, 55)
        Me.numRepeat.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.numRepeat.Name = "numRepeat"
        Me.numRepeat.Size = New System.Drawing.Size(35, 23)
        Me.numRepeat.TabIndex = 11
        '
        'FlowLayoutPanel3
        '
        Me.FlowLayoutPanel3.Controls.Add(Me.btnSave)
        Me.FlowLayoutPanel3.Controls.Add(Me.btnDeleteScheduleItem)
        Me.FlowLayoutPanel3.Controls.Add(Me.btnCloseCancel)
        Me.FlowLayoutPanel3.Location = New System.Drawing.Point(3, 305)
        Me.FlowLayoutPanel3.Name = "FlowLayoutPanel3"
        Me.FlowLayoutPanel3.Size = New System.Drawing.Size(423, 54)
        Me.FlowLayoutPanel3.TabIndex = 1
        '
        'btnSave
        '
        Me.btnSave.BorderColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnSave.ButtonType = ReaLTaiizor.Util.HopeButtonType.Primary
        Me.btnSave.DangerColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnSave.DefaultColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnSave.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.btnSave.HoverTextColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(49, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.btnSave.InfoColor = System.Drawing.Color.FromArgb(CType(CType(144, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnSave.Location = New System.Drawing.Point(3, 3)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.PrimaryColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnSave.Size = New System.Drawing.Size(115, 40)
        Me.btnSave.SuccessColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(58, Byte), Integer))
        Me.btnSave.TabIndex = 1
        Me.btnSave.Text = "Save"
        Me.btnSave.TextColor = System.Drawing.Color.White
        Me.btnSave.WarningColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(60, Byte), Integer))
        '
        'btnDeleteScheduleItem
        '
        Me.btnDeleteScheduleItem.BorderColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnDeleteScheduleItem.ButtonType = ReaLTaiizor.Util.HopeButtonType.Primary
        Me.btnDeleteScheduleItem.DangerColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnDeleteScheduleItem.DefaultColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnDeleteScheduleItem.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.btnDeleteScheduleItem.HoverTextColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(49, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.btnDeleteScheduleItem.InfoColor = System.Drawing.Color.FromArgb(CType(CType(144, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnDeleteScheduleItem.Location = New System.Drawing.Point(124, 3)
        Me.btnDeleteScheduleItem.Name = "btnDeleteScheduleItem"
        Me.btnDeleteScheduleItem.PrimaryColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnDeleteScheduleItem.Size = New System.Drawing.Size(115, 40)
        Me.btnDeleteScheduleItem.SuccessColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(58, Byte), Integer))
        Me.btnDeleteScheduleItem.TabIndex = 2
        Me.btnDeleteScheduleItem.Text = "Delete"
        Me.btnDeleteScheduleItem.TextColor = System.Drawing.Color.White
        Me.btnDeleteScheduleItem.WarningColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(60, Byte), Integer))
        '
        'btnCloseCancel
        '
        Me.btnCloseCancel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnCloseCancel.ButtonType = ReaLTaiizor.Util.HopeButtonType.Primary
        Me.btnCloseCancel.DangerColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnCloseCancel.DefaultColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnCloseCancel.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.btnCloseCancel.HoverTextColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(49, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.btnCloseCancel.InfoColor = System.Drawing.Color.FromArgb(CType(CType(144, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnCloseCancel.Location = New System.Drawing.Point(245, 3)
        Me.btnCloseCancel.Name = "btnCloseCancel"
        Me.btnCloseCancel.PrimaryColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnCloseCancel.Size = New System.Drawing.Size(115, 40)
        Me.btnCloseCancel.SuccessColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(58, Byte), Integer))
        Me.btnCloseCancel.TabIndex = 0
        Me.btnCloseCancel.Text = "Close"
        Me.btnCloseCancel.TextColor = System.Drawing.Color.White
        Me.btnCloseCancel.WarningColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(60, Byte), Integer))
        '
        'schedit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.ClientSize = New System.Drawing.Size(823, 413)
        Me.Controls.Add(Me.tlpMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "schedit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Schedule Edit"
        Me.tlpMain.ResumeLayout(False)
        Me.flpTopDown.ResumeLayout(False)
        Me.flpTopDown.PerformLayout()
        Me.flpLeftRight.ResumeLayout(False)
        Me.flpStartRecTopDown.ResumeLayout(False)
        Me.flpStartRecTopDown.PerformLayout()
        Me.flpStopRecTopDown.ResumeLayout(False)
        Me.flpStopRecTopDown.PerformLayout()
        Me.flpChannelPostAction.ResumeLayout(False)
        Me.flpChannelPostAction.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        Me.flpRepeatButton.ResumeLayout(False)
        Me.flpRepeatButton.PerformLayout()
        Me.flpRepeatPanel.ResumeLayout(False)
        Me.flpRepeat.ResumeLayout(False)
        Me.flpRepeat.PerformLayout()
        CType(Me.numDays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numRepeat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlowLayoutPanel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tlpMain As TableLayoutPanel
    Friend WithEvents flpTopDown As FlowLayoutPanel
    Friend WithEvents lblTitle As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents flpLeftRight As FlowLayoutPanel
    Friend WithEvents flpStartRecTopDown As FlowLayoutPanel
    Friend WithEvents lblStartRecording As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents dtpStartRecordingDate As DateTimePicker
    Friend WithEvents dtpStartRecordingTime As DateTimePicker
    Friend WithEvents flpStopRecTopDown As FlowLayoutPanel
    Friend WithEvents DungeonLabel2 As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents dtpStopRecordingDate As DateTimePicker
    Friend WithEvents dtpStopRecordingTime As DateTimePicker
    Friend WithEvents flpChannelPostAction As FlowLayoutPanel
    Friend WithEvents DungeonLabel3 As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents tbChannelProg As ReaLTaiizor.Controls.DungeonTextBox
    Friend WithEvents flpRepeatButton As FlowLayoutPanel
    Friend WithEvents cbRepeat As ReaLTaiizor.Controls.HopeCheckBox
    Friend WithEvents flpRepeatPanel As FlowLayoutPanel
    Friend WithEvents flpRepeat As FlowLayoutPanel
    Friend WithEvents DungeonLabel10 As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents DungeonLabel8 As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents numDays As NumericUpDown
    Friend WithEvents DungeonLabel9 As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents DungeonLabel11 As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents numRepeat As NumericUpDown
    Friend WithEvents FlowLayoutPanel3 As FlowLayoutPanel
    Friend WithEvents btnSave As ReaLTaiizor.Controls.HopeRoundButton
    Friend WithEvents btnDeleteScheduleItem As ReaLTaiizor.Controls.HopeRoundButton
    Friend WithEvents btnCloseCancel As ReaLTaiizor.Controls.HopeRoundButton
    Friend WithEvents FlowLayoutPanel1 As FlowLayoutPanel
    Friend WithEvents lblPostAction As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents cbPostAction As ReaLTaiizor.Controls.DungeonComboBox
End Class
