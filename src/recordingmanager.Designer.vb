<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class recordingmanager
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(recordingmanager))
        tlpMainScreen = New TableLayoutPanel()
        tlpInner = New TableLayoutPanel()
        tlpScheduled = New TableLayoutPanel()
        flpScheduleButtons = New FlowLayoutPanel()
        btnDeleteSchedule = New ReaLTaiizor.Controls.HopeRoundButton()
        btnEditSelected = New ReaLTaiizor.Controls.HopeRoundButton()
        btnAddManualSchedule = New ReaLTaiizor.Controls.HopeRoundButton()
        flpRight = New FlowLayoutPanel()
        gbSchedule = New ReaLTaiizor.Controls.ParrotGroupBox()
        pnlSingleConnection = New ReaLTaiizor.Controls.LostPanel()
        tbSingleSubReminder = New ReaLTaiizor.Controls.DungeonRichTextBox()
        rbtnShowAllHost = New ReaLTaiizor.Controls.FoxRadioButton()
        rbtnShowAllUser = New ReaLTaiizor.Controls.FoxRadioButton()
        DungeonLabel3 = New ReaLTaiizor.Controls.DungeonLabel()
        lvSchedule = New ReaLTaiizor.Controls.MaterialListView()
        colStartRecording = New ColumnHeader()
        colEndRecording = New ColumnHeader()
        colChannel = New ColumnHeader()
        colHostname = New ColumnHeader()
        flpBottomSectionTopDown = New FlowLayoutPanel()
        flpCurrentlyRecording = New FlowLayoutPanel()
        lblDivider = New ReaLTaiizor.Controls.DungeonLabel()
        DungeonLabel1 = New ReaLTaiizor.Controls.DungeonLabel()
        lblCurrentlyRecording = New ReaLTaiizor.Controls.DungeonLabel()
        flpRecordingLocationAndButton = New FlowLayoutPanel()
        FlowLayoutPanel6 = New FlowLayoutPanel()
        DungeonLabel2 = New ReaLTaiizor.Controls.DungeonLabel()
        lblRecordingFolder = New ReaLTaiizor.Controls.DungeonLabel()
        lblFreeSpace = New ReaLTaiizor.Controls.DungeonLabel()
        btnStopRecording = New ReaLTaiizor.Controls.HopeRoundButton()
        flpBitRate = New FlowLayoutPanel()
        lblRecordingBitRate = New ReaLTaiizor.Controls.DungeonLabel()
        tbRecordingBitrate = New ReaLTaiizor.Controls.DungeonTextBox()
        lvRecordings = New ReaLTaiizor.Controls.MaterialListView()
        colFilename = New ColumnHeader()
        colSize = New ColumnHeader()
        colCreated = New ColumnHeader()
        flpPlaybackButtons = New FlowLayoutPanel()
        btnDeleteSelected = New ReaLTaiizor.Controls.HopeRoundButton()
        btnPlaySelected = New ReaLTaiizor.Controls.HopeRoundButton()
        btnClose = New ReaLTaiizor.Controls.HopeRoundButton()
        flpRecordingTypeLeftRight = New FlowLayoutPanel()
        DungeonLabel4 = New ReaLTaiizor.Controls.DungeonLabel()
        DungeonLabel10 = New ReaLTaiizor.Controls.DungeonLabel()
        swcRecordingType = New ReaLTaiizor.Controls.HopeSwitch()
        DungeonLabel11 = New ReaLTaiizor.Controls.DungeonLabel()
        bgwDeleteBatchSchedule = New System.ComponentModel.BackgroundWorker()
        tlpMainScreen.SuspendLayout()
        tlpInner.SuspendLayout()
        tlpScheduled.SuspendLayout()
        flpScheduleButtons.SuspendLayout()
        flpRight.SuspendLayout()
        gbSchedule.SuspendLayout()
        pnlSingleConnection.SuspendLayout()
        flpBottomSectionTopDown.SuspendLayout()
        flpCurrentlyRecording.SuspendLayout()
        flpRecordingLocationAndButton.SuspendLayout()
        FlowLayoutPanel6.SuspendLayout()
        flpBitRate.SuspendLayout()
        flpPlaybackButtons.SuspendLayout()
        flpRecordingTypeLeftRight.SuspendLayout()
        SuspendLayout()
        ' 
        ' tlpMainScreen
        ' 
        tlpMainScreen.ColumnCount = 3
        tlpMainScreen.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 20F))
        tlpMainScreen.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100F))
        tlpMainScreen.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 20F))
        tlpMainScreen.Controls.Add(tlpInner, 1, 1)
        tlpMainScreen.Dock = DockStyle.Fill
        tlpMainScreen.Location = New Point(0, 0)
        tlpMainScreen.Name = "tlpMainScreen"
        tlpMainScreen.RowCount = 3
        tlpMainScreen.RowStyles.Add(New RowStyle(SizeType.Absolute, 20F))
        tlpMainScreen.RowStyles.Add(New RowStyle(SizeType.Percent, 100F))
        tlpMainScreen.RowStyles.Add(New RowStyle(SizeType.Absolute, 10F))
        tlpMainScreen.Size = New Size(981, 761)
        tlpMainScreen.TabIndex = 0
        ' 
        ' tlpInner
        ' 
        tlpInner.ColumnCount = 1
        tlpInner.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100F))
        tlpInner.Controls.Add(tlpScheduled, 0, 0)
        tlpInner.Controls.Add(flpBottomSectionTopDown, 0, 1)
        tlpInner.Dock = DockStyle.Fill
        tlpInner.Location = New Point(23, 23)
        tlpInner.Name = "tlpInner"
        tlpInner.RowCount = 2
        tlpInner.RowStyles.Add(New RowStyle(SizeType.Percent, 50F))
        tlpInner.RowStyles.Add(New RowStyle(SizeType.Percent, 50F))
        tlpInner.Size = New Size(935, 725)
        tlpInner.TabIndex = 0
        ' 
        ' tlpScheduled
        ' 
        tlpScheduled.Anchor = AnchorStyles.Left
        tlpScheduled.ColumnCount = 1
        tlpScheduled.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100F))
        tlpScheduled.Controls.Add(flpScheduleButtons, 0, 2)
        tlpScheduled.Controls.Add(flpRight, 0, 0)
        tlpScheduled.Controls.Add(lvSchedule, 0, 1)
        tlpScheduled.Location = New Point(3, 5)
        tlpScheduled.Name = "tlpScheduled"
        tlpScheduled.RowCount = 3
        tlpScheduled.RowStyles.Add(New RowStyle(SizeType.Absolute, 128F))
        tlpScheduled.RowStyles.Add(New RowStyle(SizeType.Percent, 73.99103F))
        tlpScheduled.RowStyles.Add(New RowStyle(SizeType.Percent, 26.008968F))
        tlpScheduled.Size = New Size(925, 351)
        tlpScheduled.TabIndex = 5
        ' 
        ' flpScheduleButtons
        ' 
        flpScheduleButtons.Controls.Add(btnDeleteSchedule)
        flpScheduleButtons.Controls.Add(btnEditSelected)
        flpScheduleButtons.Controls.Add(btnAddManualSchedule)
        flpScheduleButtons.Dock = DockStyle.Fill
        flpScheduleButtons.Location = New Point(3, 296)
        flpScheduleButtons.Name = "flpScheduleButtons"
        flpScheduleButtons.Size = New Size(919, 52)
        flpScheduleButtons.TabIndex = 1
        ' 
        ' btnDeleteSchedule
        ' 
        btnDeleteSchedule.Anchor = AnchorStyles.None
        btnDeleteSchedule.BorderColor = Color.FromArgb(CByte(220), CByte(223), CByte(230))
        btnDeleteSchedule.ButtonType = CType(1, ReaLTaiizor.Util.HopeButtonType)
        btnDeleteSchedule.DangerColor = Color.FromArgb(CByte(245), CByte(108), CByte(108))
        btnDeleteSchedule.DefaultColor = Color.FromArgb(CByte(255), CByte(255), CByte(255))
        btnDeleteSchedule.Enabled = False
        btnDeleteSchedule.Font = New Font("Segoe UI", 12F, FontStyle.Regular, GraphicsUnit.Point)
        btnDeleteSchedule.HoverTextColor = Color.FromArgb(CByte(48), CByte(49), CByte(51))
        btnDeleteSchedule.InfoColor = Color.FromArgb(CByte(144), CByte(147), CByte(153))
        btnDeleteSchedule.Location = New Point(6, 6)
        btnDeleteSchedule.Margin = New Padding(6)
        btnDeleteSchedule.Name = "btnDeleteSchedule"
        btnDeleteSchedule.PrimaryColor = Color.FromArgb(CByte(64), CByte(158), CByte(255))
        btnDeleteSchedule.Size = New Size(159, 40)
        btnDeleteSchedule.SuccessColor = Color.FromArgb(CByte(103), CByte(194), CByte(58))
        btnDeleteSchedule.TabIndex = 6
        btnDeleteSchedule.Text = "Delete Selected"
        btnDeleteSchedule.TextColor = Color.White
        btnDeleteSchedule.WarningColor = Color.FromArgb(CByte(230), CByte(162), CByte(60))
        ' 
        ' btnEditSelected
        ' 
        btnEditSelected.Anchor = AnchorStyles.None
        btnEditSelected.BorderColor = Color.FromArgb(CByte(220), CByte(223), CByte(230))
        btnEditSelected.ButtonType = CType(1, ReaLTaiizor.Util.HopeButtonType)
        btnEditSelected.DangerColor = Color.FromArgb(CByte(245), CByte(108), CByte(108))
        btnEditSelected.DefaultColor = Color.FromArgb(CByte(255), CByte(255), CByte(255))
        btnEditSelected.Enabled = False
        btnEditSelected.Font = New Font("Segoe UI", 12F, FontStyle.Regular, GraphicsUnit.Point)
        btnEditSelected.HoverTextColor = Color.FromArgb(CByte(48), CByte(49), CByte(51))
        btnEditSelected.InfoColor = Color.FromArgb(CByte(144), CByte(147), CByte(153))
        btnEditSelected.Location = New Point(177, 6)
        btnEditSelected.Margin = New Padding(6)
        btnEditSelected.Name = "btnEditSelected"
        btnEditSelected.PrimaryColor = Color.FromArgb(CByte(64), CByte(158), CByte(255))
        btnEditSelected.Size = New Size(209, 40)
        btnEditSelected.SuccessColor = Color.FromArgb(CByte(103), CByte(194), CByte(58))
        btnEditSelected.TabIndex = 8
        btnEditSelected.Text = "Edit / Clone Selected"
        btnEditSelected.TextColor = Color.White
        btnEditSelected.WarningColor = Color.FromArgb(CByte(230), CByte(162), CByte(60))
        ' 
        ' btnAddManualSchedule
        ' 
        btnAddManualSchedule.Anchor = AnchorStyles.None
        btnAddManualSchedule.BorderColor = Color.FromArgb(CByte(220), CByte(223), CByte(230))
        btnAddManualSchedule.ButtonType = CType(1, ReaLTaiizor.Util.HopeButtonType)
        btnAddManualSchedule.DangerColor = Color.FromArgb(CByte(245), CByte(108), CByte(108))
        btnAddManualSchedule.DefaultColor = Color.FromArgb(CByte(255), CByte(255), CByte(255))
        btnAddManualSchedule.Font = New Font("Segoe UI", 12F, FontStyle.Regular, GraphicsUnit.Point)
        btnAddManualSchedule.HoverTextColor = Color.FromArgb(CByte(48), CByte(49), CByte(51))
        btnAddManualSchedule.InfoColor = Color.FromArgb(CByte(144), CByte(147), CByte(153))
        btnAddManualSchedule.Location = New Point(398, 6)
        btnAddManualSchedule.Margin = New Padding(6)
        btnAddManualSchedule.Name = "btnAddManualSchedule"
        btnAddManualSchedule.PrimaryColor = Color.FromArgb(CByte(64), CByte(158), CByte(255))
        btnAddManualSchedule.Size = New Size(159, 40)
        btnAddManualSchedule.SuccessColor = Color.FromArgb(CByte(103), CByte(194), CByte(58))
        btnAddManualSchedule.TabIndex = 7
        btnAddManualSchedule.Text = "Add Manual"
        btnAddManualSchedule.TextColor = Color.White
        btnAddManualSchedule.WarningColor = Color.FromArgb(CByte(230), CByte(162), CByte(60))
        ' 
        ' flpRight
        ' 
        flpRight.Controls.Add(gbSchedule)
        flpRight.Dock = DockStyle.Fill
        flpRight.Location = New Point(3, 3)
        flpRight.Name = "flpRight"
        flpRight.Size = New Size(919, 122)
        flpRight.TabIndex = 2
        ' 
        ' gbSchedule
        ' 
        gbSchedule.Anchor = AnchorStyles.None
        gbSchedule.BorderColor = Color.DodgerBlue
        gbSchedule.BorderWidth = 1
        gbSchedule.Controls.Add(pnlSingleConnection)
        gbSchedule.Controls.Add(rbtnShowAllHost)
        gbSchedule.Controls.Add(rbtnShowAllUser)
        gbSchedule.Controls.Add(DungeonLabel3)
        gbSchedule.Location = New Point(3, 3)
        gbSchedule.Name = "gbSchedule"
        gbSchedule.ShowText = True
        gbSchedule.Size = New Size(916, 108)
        gbSchedule.TabIndex = 3
        gbSchedule.TabStop = False
        gbSchedule.TextColor = Color.DodgerBlue
        ' 
        ' pnlSingleConnection
        ' 
        pnlSingleConnection.Anchor = AnchorStyles.Right
        pnlSingleConnection.BackColor = SystemColors.ActiveCaption
        pnlSingleConnection.Controls.Add(tbSingleSubReminder)
        pnlSingleConnection.Font = New Font("Segoe UI", 12F, FontStyle.Regular, GraphicsUnit.Point)
        pnlSingleConnection.ForeColor = Color.White
        pnlSingleConnection.Location = New Point(616, 9)
        pnlSingleConnection.Name = "pnlSingleConnection"
        pnlSingleConnection.Padding = New Padding(5)
        pnlSingleConnection.ShowText = True
        pnlSingleConnection.Size = New Size(294, 93)
        pnlSingleConnection.TabIndex = 8
        pnlSingleConnection.Visible = False
        ' 
        ' tbSingleSubReminder
        ' 
        tbSingleSubReminder.AutoWordSelection = False
        tbSingleSubReminder.BackColor = Color.Transparent
        tbSingleSubReminder.BorderColor = Color.FromArgb(CByte(180), CByte(180), CByte(180))
        tbSingleSubReminder.Dock = DockStyle.Fill
        tbSingleSubReminder.EdgeColor = Color.White
        tbSingleSubReminder.Enabled = False
        tbSingleSubReminder.Font = New Font("Tahoma", 10F, FontStyle.Regular, GraphicsUnit.Point)
        tbSingleSubReminder.ForeColor = Color.FromArgb(CByte(76), CByte(76), CByte(76))
        tbSingleSubReminder.Location = New Point(0, 0)
        tbSingleSubReminder.Name = "tbSingleSubReminder"
        tbSingleSubReminder.ReadOnly = False
        tbSingleSubReminder.Size = New Size(294, 93)
        tbSingleSubReminder.TabIndex = 0
        tbSingleSubReminder.TabStop = False
        tbSingleSubReminder.Text = "REMINDER!  You only have a single connection Sub.  You cannot Record and watch on ANY device at the same time!"
        tbSingleSubReminder.TextBackColor = Color.White
        tbSingleSubReminder.WordWrap = True
        ' 
        ' rbtnShowAllHost
        ' 
        rbtnShowAllHost.Anchor = AnchorStyles.Left
        rbtnShowAllHost.BackColor = Color.Transparent
        rbtnShowAllHost.BorderColor = SystemColors.Highlight
        rbtnShowAllHost.Checked = False
        rbtnShowAllHost.CheckedColor = Color.FromArgb(CByte(44), CByte(156), CByte(218))
        rbtnShowAllHost.DisabledBorderColor = Color.FromArgb(CByte(230), CByte(230), CByte(230))
        rbtnShowAllHost.DisabledCheckedColor = Color.FromArgb(CByte(182), CByte(180), CByte(180))
        rbtnShowAllHost.DisabledTextColor = Color.FromArgb(CByte(166), CByte(178), CByte(190))
        rbtnShowAllHost.EnabledCalc = True
        rbtnShowAllHost.Font = New Font("Segoe UI", 10F, FontStyle.Regular, GraphicsUnit.Point)
        rbtnShowAllHost.ForeColor = SystemColors.MenuText
        rbtnShowAllHost.HoverBorderColor = Color.FromArgb(CByte(44), CByte(156), CByte(218))
        rbtnShowAllHost.Location = New Point(8, 67)
        rbtnShowAllHost.Name = "rbtnShowAllHost"
        rbtnShowAllHost.Size = New Size(311, 21)
        rbtnShowAllHost.TabIndex = 7
        rbtnShowAllHost.Text = "Show all scheduled recordings (This machine)"
        ' 
        ' rbtnShowAllUser
        ' 
        rbtnShowAllUser.Anchor = AnchorStyles.Left
        rbtnShowAllUser.BackColor = Color.Transparent
        rbtnShowAllUser.BorderColor = SystemColors.Highlight
        rbtnShowAllUser.Checked = False
        rbtnShowAllUser.CheckedColor = Color.FromArgb(CByte(44), CByte(156), CByte(218))
        rbtnShowAllUser.DisabledBorderColor = Color.FromArgb(CByte(230), CByte(230), CByte(230))
        rbtnShowAllUser.DisabledCheckedColor = Color.FromArgb(CByte(182), CByte(180), CByte(180))
        rbtnShowAllUser.DisabledTextColor = Color.FromArgb(CByte(166), CByte(178), CByte(190))
        rbtnShowAllUser.EnabledCalc = True
        rbtnShowAllUser.Font = New Font("Segoe UI", 10F, FontStyle.Regular, GraphicsUnit.Point)
        rbtnShowAllUser.ForeColor = SystemColors.MenuText
        rbtnShowAllUser.HoverBorderColor = Color.FromArgb(CByte(44), CByte(156), CByte(218))
        rbtnShowAllUser.Location = New Point(8, 40)
        rbtnShowAllUser.Name = "rbtnShowAllUser"
        rbtnShowAllUser.Size = New Size(297, 21)
        rbtnShowAllUser.TabIndex = 6
        rbtnShowAllUser.Text = "Show all scheduled recordings (User)"
        ' 
        ' DungeonLabel3
        ' 
        DungeonLabel3.Anchor = AnchorStyles.Left
        DungeonLabel3.AutoSize = True
        DungeonLabel3.BackColor = Color.Transparent
        DungeonLabel3.Font = New Font("Segoe UI Semibold", 11.25F, FontStyle.Bold, GraphicsUnit.Point)
        DungeonLabel3.ForeColor = Color.FromArgb(CByte(76), CByte(76), CByte(77))
        DungeonLabel3.Location = New Point(8, 17)
        DungeonLabel3.Name = "DungeonLabel3"
        DungeonLabel3.Size = New Size(160, 20)
        DungeonLabel3.TabIndex = 5
        DungeonLabel3.Text = "Scheduled Recordings"
        ' 
        ' lvSchedule
        ' 
        lvSchedule.Activation = ItemActivation.OneClick
        lvSchedule.Alignment = ListViewAlignment.Left
        lvSchedule.AutoSizeTable = False
        lvSchedule.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(255))
        lvSchedule.BorderStyle = BorderStyle.None
        lvSchedule.Columns.AddRange(New ColumnHeader() {colStartRecording, colEndRecording, colChannel, colHostname})
        lvSchedule.Depth = 0
        lvSchedule.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point)
        lvSchedule.FullRowSelect = True
        lvSchedule.HeaderStyle = ColumnHeaderStyle.Nonclickable
        lvSchedule.Location = New Point(3, 131)
        lvSchedule.MinimumSize = New Size(200, 100)
        lvSchedule.MouseLocation = New Point(-1, -1)
        lvSchedule.MouseState = ReaLTaiizor.Helper.MaterialDrawHelper.MaterialMouseState.OUT
        lvSchedule.Name = "lvSchedule"
        lvSchedule.OwnerDraw = True
        lvSchedule.Size = New Size(919, 159)
        lvSchedule.TabIndex = 0
        lvSchedule.UseCompatibleStateImageBehavior = False
        lvSchedule.View = View.Details
        ' 
        ' colStartRecording
        ' 
        colStartRecording.Text = "Start Recording"
        colStartRecording.Width = 170
        ' 
        ' colEndRecording
        ' 
        colEndRecording.Text = "Stop Recording"
        colEndRecording.Width = 165
        ' 
        ' colChannel
        ' 
        colChannel.Text = "Channel"
        colChannel.Width = 220
        ' 
        ' colHostname
        ' 
        colHostname.Text = "Hostname"
        colHostname.Width = 140
        ' 
        ' flpBottomSectionTopDown
        ' 
        flpBottomSectionTopDown.Controls.Add(flpCurrentlyRecording)
        flpBottomSectionTopDown.Controls.Add(flpRecordingLocationAndButton)
        flpBottomSectionTopDown.Controls.Add(lvRecordings)
        flpBottomSectionTopDown.Controls.Add(flpPlaybackButtons)
        flpBottomSectionTopDown.Dock = DockStyle.Fill
        flpBottomSectionTopDown.Location = New Point(3, 365)
        flpBottomSectionTopDown.Name = "flpBottomSectionTopDown"
        flpBottomSectionTopDown.Size = New Size(929, 357)
        flpBottomSectionTopDown.TabIndex = 6
        ' 
        ' flpCurrentlyRecording
        ' 
        flpCurrentlyRecording.Controls.Add(lblDivider)
        flpCurrentlyRecording.Controls.Add(DungeonLabel1)
        flpCurrentlyRecording.Controls.Add(lblCurrentlyRecording)
        flpCurrentlyRecording.Location = New Point(3, 3)
        flpCurrentlyRecording.Name = "flpCurrentlyRecording"
        flpCurrentlyRecording.Size = New Size(922, 45)
        flpCurrentlyRecording.TabIndex = 11
        ' 
        ' lblDivider
        ' 
        lblDivider.BackColor = Color.Transparent
        lblDivider.BorderStyle = BorderStyle.FixedSingle
        flpCurrentlyRecording.SetFlowBreak(lblDivider, True)
        lblDivider.Font = New Font("Segoe UI", 11F, FontStyle.Regular, GraphicsUnit.Point)
        lblDivider.ForeColor = Color.FromArgb(CByte(76), CByte(76), CByte(77))
        lblDivider.Location = New Point(3, 0)
        lblDivider.Name = "lblDivider"
        lblDivider.Size = New Size(919, 2)
        lblDivider.TabIndex = 3
        ' 
        ' DungeonLabel1
        ' 
        DungeonLabel1.Anchor = AnchorStyles.None
        DungeonLabel1.AutoSize = True
        DungeonLabel1.BackColor = Color.Transparent
        DungeonLabel1.Font = New Font("Segoe UI Semibold", 11.25F, FontStyle.Bold, GraphicsUnit.Point)
        DungeonLabel1.ForeColor = Color.FromArgb(CByte(76), CByte(76), CByte(77))
        DungeonLabel1.Location = New Point(3, 5)
        DungeonLabel1.Margin = New Padding(3, 3, 3, 0)
        DungeonLabel1.Name = "DungeonLabel1"
        DungeonLabel1.Size = New Size(151, 20)
        DungeonLabel1.TabIndex = 0
        DungeonLabel1.Text = "Currently Recording:"
        ' 
        ' lblCurrentlyRecording
        ' 
        lblCurrentlyRecording.Anchor = AnchorStyles.None
        lblCurrentlyRecording.AutoSize = True
        lblCurrentlyRecording.BackColor = Color.Transparent
        lblCurrentlyRecording.Font = New Font("Segoe UI", 11F, FontStyle.Regular, GraphicsUnit.Point)
        lblCurrentlyRecording.ForeColor = Color.FromArgb(CByte(76), CByte(76), CByte(77))
        lblCurrentlyRecording.Location = New Point(160, 5)
        lblCurrentlyRecording.Margin = New Padding(3, 3, 3, 0)
        lblCurrentlyRecording.Name = "lblCurrentlyRecording"
        lblCurrentlyRecording.Size = New Size(18, 20)
        lblCurrentlyRecording.TabIndex = 2
        lblCurrentlyRecording.Text = "..."
        lblCurrentlyRecording.Visible = False
        ' 
        ' flpRecordingLocationAndButton
        ' 
        flpRecordingLocationAndButton.Controls.Add(FlowLayoutPanel6)
        flpRecordingLocationAndButton.Controls.Add(lblFreeSpace)
        flpRecordingLocationAndButton.Controls.Add(btnStopRecording)
        flpRecordingLocationAndButton.Controls.Add(flpBitRate)
        flpRecordingLocationAndButton.FlowDirection = FlowDirection.TopDown
        flpRecordingLocationAndButton.Location = New Point(3, 54)
        flpRecordingLocationAndButton.Name = "flpRecordingLocationAndButton"
        flpRecordingLocationAndButton.Size = New Size(922, 63)
        flpRecordingLocationAndButton.TabIndex = 12
        ' 
        ' FlowLayoutPanel6
        ' 
        FlowLayoutPanel6.Anchor = AnchorStyles.None
        FlowLayoutPanel6.Controls.Add(DungeonLabel2)
        FlowLayoutPanel6.Controls.Add(lblRecordingFolder)
        FlowLayoutPanel6.Location = New Point(3, 3)
        FlowLayoutPanel6.Name = "FlowLayoutPanel6"
        FlowLayoutPanel6.Size = New Size(500, 28)
        FlowLayoutPanel6.TabIndex = 0
        ' 
        ' DungeonLabel2
        ' 
        DungeonLabel2.Anchor = AnchorStyles.None
        DungeonLabel2.AutoSize = True
        DungeonLabel2.BackColor = Color.Transparent
        DungeonLabel2.Font = New Font("Segoe UI Semibold", 11.25F, FontStyle.Bold, GraphicsUnit.Point)
        DungeonLabel2.ForeColor = Color.FromArgb(CByte(76), CByte(76), CByte(77))
        DungeonLabel2.Location = New Point(3, 0)
        DungeonLabel2.Name = "DungeonLabel2"
        DungeonLabel2.Size = New Size(145, 20)
        DungeonLabel2.TabIndex = 3
        DungeonLabel2.Text = "Recording Location:"
        ' 
        ' lblRecordingFolder
        ' 
        lblRecordingFolder.Anchor = AnchorStyles.None
        lblRecordingFolder.AutoSize = True
        lblRecordingFolder.BackColor = Color.Transparent
        lblRecordingFolder.Font = New Font("Segoe UI Semibold", 11.25F, FontStyle.Bold, GraphicsUnit.Point)
        lblRecordingFolder.ForeColor = Color.FromArgb(CByte(76), CByte(76), CByte(77))
        lblRecordingFolder.Location = New Point(154, 0)
        lblRecordingFolder.Name = "lblRecordingFolder"
        lblRecordingFolder.Size = New Size(21, 20)
        lblRecordingFolder.TabIndex = 5
        lblRecordingFolder.Text = "..."
        ' 
        ' lblFreeSpace
        ' 
        lblFreeSpace.Anchor = AnchorStyles.Left
        lblFreeSpace.AutoSize = True
        lblFreeSpace.BackColor = Color.Transparent
        lblFreeSpace.Font = New Font("Segoe UI", 11F, FontStyle.Regular, GraphicsUnit.Point)
        lblFreeSpace.ForeColor = Color.FromArgb(CByte(76), CByte(76), CByte(77))
        lblFreeSpace.Location = New Point(3, 34)
        lblFreeSpace.Name = "lblFreeSpace"
        lblFreeSpace.Size = New Size(18, 20)
        lblFreeSpace.TabIndex = 4
        lblFreeSpace.Text = "..."
        ' 
        ' btnStopRecording
        ' 
        btnStopRecording.Anchor = AnchorStyles.None
        btnStopRecording.BorderColor = Color.FromArgb(CByte(220), CByte(223), CByte(230))
        btnStopRecording.ButtonType = CType(1, ReaLTaiizor.Util.HopeButtonType)
        btnStopRecording.DangerColor = Color.FromArgb(CByte(245), CByte(108), CByte(108))
        btnStopRecording.DefaultColor = Color.FromArgb(CByte(255), CByte(255), CByte(255))
        btnStopRecording.Font = New Font("Segoe UI", 12F, FontStyle.Regular, GraphicsUnit.Point)
        btnStopRecording.HoverTextColor = Color.FromArgb(CByte(48), CByte(49), CByte(51))
        btnStopRecording.InfoColor = Color.FromArgb(CByte(144), CByte(147), CByte(153))
        btnStopRecording.Location = New Point(512, 6)
        btnStopRecording.Margin = New Padding(6)
        btnStopRecording.Name = "btnStopRecording"
        btnStopRecording.PrimaryColor = Color.FromArgb(CByte(64), CByte(158), CByte(255))
        btnStopRecording.Size = New Size(178, 40)
        btnStopRecording.SuccessColor = Color.FromArgb(CByte(103), CByte(194), CByte(58))
        btnStopRecording.TabIndex = 1
        btnStopRecording.Text = "Stop Recording"
        btnStopRecording.TextColor = Color.White
        btnStopRecording.Visible = False
        btnStopRecording.WarningColor = Color.FromArgb(CByte(230), CByte(162), CByte(60))
        ' 
        ' flpBitRate
        ' 
        flpBitRate.Controls.Add(lblRecordingBitRate)
        flpBitRate.Controls.Add(tbRecordingBitrate)
        flpBitRate.FlowDirection = FlowDirection.TopDown
        flpBitRate.Location = New Point(746, 3)
        flpBitRate.Margin = New Padding(50, 3, 3, 3)
        flpBitRate.Name = "flpBitRate"
        flpBitRate.Size = New Size(179, 60)
        flpBitRate.TabIndex = 5
        flpBitRate.Visible = False
        ' 
        ' lblRecordingBitRate
        ' 
        lblRecordingBitRate.AutoSize = True
        lblRecordingBitRate.BackColor = Color.Transparent
        lblRecordingBitRate.Font = New Font("Segoe UI Semibold", 11.25F, FontStyle.Bold, GraphicsUnit.Point)
        lblRecordingBitRate.ForeColor = Color.FromArgb(CByte(76), CByte(76), CByte(77))
        lblRecordingBitRate.Location = New Point(3, 0)
        lblRecordingBitRate.Name = "lblRecordingBitRate"
        lblRecordingBitRate.Size = New Size(169, 20)
        lblRecordingBitRate.TabIndex = 4
        lblRecordingBitRate.Text = "Recording Downstream"
        ' 
        ' tbRecordingBitrate
        ' 
        tbRecordingBitrate.Anchor = AnchorStyles.None
        tbRecordingBitrate.BackColor = Color.Transparent
        tbRecordingBitrate.BorderColor = Color.FromArgb(CByte(180), CByte(180), CByte(180))
        tbRecordingBitrate.EdgeColor = Color.White
        tbRecordingBitrate.Enabled = False
        tbRecordingBitrate.Font = New Font("Tahoma", 11F, FontStyle.Regular, GraphicsUnit.Point)
        tbRecordingBitrate.ForeColor = Color.DimGray
        tbRecordingBitrate.Location = New Point(57, 23)
        tbRecordingBitrate.MaxLength = 32767
        tbRecordingBitrate.Multiline = False
        tbRecordingBitrate.Name = "tbRecordingBitrate"
        tbRecordingBitrate.ReadOnly = True
        tbRecordingBitrate.Size = New Size(61, 28)
        tbRecordingBitrate.TabIndex = 5
        tbRecordingBitrate.TextAlignment = HorizontalAlignment.Left
        tbRecordingBitrate.UseSystemPasswordChar = False
        ' 
        ' lvRecordings
        ' 
        lvRecordings.Activation = ItemActivation.OneClick
        lvRecordings.AutoArrange = False
        lvRecordings.AutoSizeTable = False
        lvRecordings.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(255))
        lvRecordings.BorderStyle = BorderStyle.None
        lvRecordings.Columns.AddRange(New ColumnHeader() {colFilename, colSize, colCreated})
        lvRecordings.Depth = 0
        lvRecordings.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point)
        lvRecordings.FullRowSelect = True
        lvRecordings.HeaderStyle = ColumnHeaderStyle.Nonclickable
        lvRecordings.LabelWrap = False
        lvRecordings.Location = New Point(3, 123)
        lvRecordings.MinimumSize = New Size(200, 100)
        lvRecordings.MouseLocation = New Point(-1, -1)
        lvRecordings.MouseState = ReaLTaiizor.Helper.MaterialDrawHelper.MaterialMouseState.OUT
        lvRecordings.Name = "lvRecordings"
        lvRecordings.OwnerDraw = True
        lvRecordings.ShowGroups = False
        lvRecordings.Size = New Size(922, 151)
        lvRecordings.Sorting = SortOrder.Ascending
        lvRecordings.TabIndex = 13
        lvRecordings.UseCompatibleStateImageBehavior = False
        lvRecordings.View = View.Details
        ' 
        ' colFilename
        ' 
        colFilename.Text = "Filename"
        colFilename.Width = 630
        ' 
        ' colSize
        ' 
        colSize.Text = "Size (MB)"
        colSize.Width = 100
        ' 
        ' colCreated
        ' 
        colCreated.Text = "Created"
        colCreated.Width = 170
        ' 
        ' flpPlaybackButtons
        ' 
        flpPlaybackButtons.Controls.Add(btnDeleteSelected)
        flpPlaybackButtons.Controls.Add(btnPlaySelected)
        flpPlaybackButtons.Controls.Add(btnClose)
        flpPlaybackButtons.Controls.Add(flpRecordingTypeLeftRight)
        flpPlaybackButtons.Location = New Point(3, 280)
        flpPlaybackButtons.Name = "flpPlaybackButtons"
        flpPlaybackButtons.Size = New Size(922, 56)
        flpPlaybackButtons.TabIndex = 14
        ' 
        ' btnDeleteSelected
        ' 
        btnDeleteSelected.Anchor = AnchorStyles.None
        btnDeleteSelected.BorderColor = Color.FromArgb(CByte(220), CByte(223), CByte(230))
        btnDeleteSelected.ButtonType = CType(1, ReaLTaiizor.Util.HopeButtonType)
        btnDeleteSelected.DangerColor = Color.FromArgb(CByte(245), CByte(108), CByte(108))
        btnDeleteSelected.DefaultColor = Color.FromArgb(CByte(255), CByte(255), CByte(255))
        btnDeleteSelected.Enabled = False
        btnDeleteSelected.Font = New Font("Segoe UI", 12F, FontStyle.Regular, GraphicsUnit.Point)
        btnDeleteSelected.HoverTextColor = Color.FromArgb(CByte(48), CByte(49), CByte(51))
        btnDeleteSelected.InfoColor = Color.FromArgb(CByte(144), CByte(147), CByte(153))
        btnDeleteSelected.Location = New Point(6, 6)
        btnDeleteSelected.Margin = New Padding(6)
        btnDeleteSelected.Name = "btnDeleteSelected"
        btnDeleteSelected.PrimaryColor = Color.FromArgb(CByte(64), CByte(158), CByte(255))
        btnDeleteSelected.Size = New Size(159, 40)
        btnDeleteSelected.SuccessColor = Color.FromArgb(CByte(103), CByte(194), CByte(58))
        btnDeleteSelected.TabIndex = 4
        btnDeleteSelected.Text = "Delete Selected"
        btnDeleteSelected.TextColor = Color.White
        btnDeleteSelected.WarningColor = Color.FromArgb(CByte(230), CByte(162), CByte(60))
        ' 
        ' btnPlaySelected
        ' 
        btnPlaySelected.Anchor = AnchorStyles.None
        btnPlaySelected.BorderColor = Color.FromArgb(CByte(220), CByte(223), CByte(230))
        btnPlaySelected.ButtonType = CType(1, ReaLTaiizor.Util.HopeButtonType)
        btnPlaySelected.DangerColor = Color.FromArgb(CByte(245), CByte(108), CByte(108))
        btnPlaySelected.DefaultColor = Color.FromArgb(CByte(255), CByte(255), CByte(255))
        btnPlaySelected.Enabled = False
        btnPlaySelected.Font = New Font("Segoe UI", 12F, FontStyle.Regular, GraphicsUnit.Point)
        btnPlaySelected.HoverTextColor = Color.FromArgb(CByte(48), CByte(49), CByte(51))
        btnPlaySelected.InfoColor = Color.FromArgb(CByte(144), CByte(147), CByte(153))
        btnPlaySelected.Location = New Point(177, 6)
        btnPlaySelected.Margin = New Padding(6)
        btnPlaySelected.Name = "btnPlaySelected"
        btnPlaySelected.PrimaryColor = Color.FromArgb(CByte(64), CByte(158), CByte(255))
        btnPlaySelected.Size = New Size(159, 40)
        btnPlaySelected.SuccessColor = Color.FromArgb(CByte(103), CByte(194), CByte(58))
        btnPlaySelected.TabIndex = 5
        btnPlaySelected.Text = "Play Selected"
        btnPlaySelected.TextColor = Color.White
        btnPlaySelected.WarningColor = Color.FromArgb(CByte(230), CByte(162), CByte(60))
        ' 
        ' btnClose
        ' 
        btnClose.Anchor = AnchorStyles.None
        btnClose.BorderColor = Color.FromArgb(CByte(220), CByte(223), CByte(230))
        btnClose.ButtonType = CType(1, ReaLTaiizor.Util.HopeButtonType)
        btnClose.DangerColor = Color.FromArgb(CByte(245), CByte(108), CByte(108))
        btnClose.DefaultColor = Color.FromArgb(CByte(255), CByte(255), CByte(255))
        btnClose.Font = New Font("Segoe UI", 12F, FontStyle.Regular, GraphicsUnit.Point)
        btnClose.HoverTextColor = Color.FromArgb(CByte(48), CByte(49), CByte(51))
        btnClose.InfoColor = Color.FromArgb(CByte(144), CByte(147), CByte(153))
        btnClose.Location = New Point(348, 6)
        btnClose.Margin = New Padding(6)
        btnClose.Name = "btnClose"
        btnClose.PrimaryColor = Color.FromArgb(CByte(64), CByte(158), CByte(255))
        btnClose.Size = New Size(107, 40)
        btnClose.SuccessColor = Color.FromArgb(CByte(103), CByte(194), CByte(58))
        btnClose.TabIndex = 6
        btnClose.Text = "Close"
        btnClose.TextColor = Color.White
        btnClose.WarningColor = Color.FromArgb(CByte(230), CByte(162), CByte(60))
        ' 
        ' flpRecordingTypeLeftRight
        ' 
        flpRecordingTypeLeftRight.Anchor = AnchorStyles.Right
        flpRecordingTypeLeftRight.Controls.Add(DungeonLabel4)
        flpRecordingTypeLeftRight.Controls.Add(DungeonLabel10)
        flpRecordingTypeLeftRight.Controls.Add(swcRecordingType)
        flpRecordingTypeLeftRight.Controls.Add(DungeonLabel11)
        flpRecordingTypeLeftRight.Location = New Point(464, 7)
        flpRecordingTypeLeftRight.Name = "flpRecordingTypeLeftRight"
        flpRecordingTypeLeftRight.Size = New Size(280, 38)
        flpRecordingTypeLeftRight.TabIndex = 16
        ' 
        ' DungeonLabel4
        ' 
        DungeonLabel4.Anchor = AnchorStyles.None
        DungeonLabel4.AutoSize = True
        DungeonLabel4.BackColor = Color.Transparent
        DungeonLabel4.Font = New Font("Segoe UI Semibold", 11.25F, FontStyle.Bold, GraphicsUnit.Point)
        DungeonLabel4.ForeColor = Color.FromArgb(CByte(76), CByte(76), CByte(77))
        DungeonLabel4.Location = New Point(10, 2)
        DungeonLabel4.Margin = New Padding(10, 0, 3, 0)
        DungeonLabel4.Name = "DungeonLabel4"
        DungeonLabel4.Size = New Size(115, 20)
        DungeonLabel4.TabIndex = 18
        DungeonLabel4.Text = "Recording Type"
        ' 
        ' DungeonLabel10
        ' 
        DungeonLabel10.Anchor = AnchorStyles.None
        DungeonLabel10.AutoSize = True
        DungeonLabel10.BackColor = Color.Transparent
        DungeonLabel10.Font = New Font("Segoe UI", 11.25F, FontStyle.Regular, GraphicsUnit.Point)
        DungeonLabel10.ForeColor = Color.FromArgb(CByte(76), CByte(76), CByte(77))
        DungeonLabel10.Location = New Point(138, 2)
        DungeonLabel10.Margin = New Padding(10, 0, 3, 0)
        DungeonLabel10.Name = "DungeonLabel10"
        DungeonLabel10.Size = New Size(25, 20)
        DungeonLabel10.TabIndex = 15
        DungeonLabel10.Text = "TS"
        ' 
        ' swcRecordingType
        ' 
        swcRecordingType.AutoSize = True
        swcRecordingType.BaseColor = Color.White
        swcRecordingType.BaseOffColor = Color.FromArgb(CByte(220), CByte(223), CByte(230))
        swcRecordingType.BaseOnColor = Color.FromArgb(CByte(64), CByte(158), CByte(255))
        swcRecordingType.Location = New Point(169, 3)
        swcRecordingType.Name = "swcRecordingType"
        swcRecordingType.Size = New Size(40, 20)
        swcRecordingType.TabIndex = 16
        swcRecordingType.Text = "T"
        swcRecordingType.UseVisualStyleBackColor = True
        ' 
        ' DungeonLabel11
        ' 
        DungeonLabel11.Anchor = AnchorStyles.None
        DungeonLabel11.AutoSize = True
        DungeonLabel11.BackColor = Color.Transparent
        DungeonLabel11.Font = New Font("Segoe UI", 11.25F, FontStyle.Regular, GraphicsUnit.Point)
        DungeonLabel11.ForeColor = Color.FromArgb(CByte(76), CByte(76), CByte(77))
        DungeonLabel11.Location = New Point(207, 2)
        DungeonLabel11.Name = "DungeonLabel11"
        DungeonLabel11.Size = New Size(38, 20)
        DungeonLabel11.TabIndex = 17
        DungeonLabel11.Text = "MP4"
        ' 
        ' recordingmanager
        ' 
        AutoScaleDimensions = New SizeF(96F, 96F)
        AutoScaleMode = AutoScaleMode.Dpi
        BackColor = SystemColors.GradientActiveCaption
        ClientSize = New Size(981, 761)
        Controls.Add(tlpMainScreen)
        FormBorderStyle = FormBorderStyle.FixedDialog
        Icon = CType(resources.GetObject("$this.Icon"), Icon)
        KeyPreview = True
        MaximizeBox = False
        MinimizeBox = False
        Name = "recordingmanager"
        ShowInTaskbar = False
        SizeGripStyle = SizeGripStyle.Hide
        StartPosition = FormStartPosition.CenterParent
        Text = "Recording Manager"
        tlpMainScreen.ResumeLayout(False)
        tlpInner.ResumeLayout(False)
        tlpScheduled.ResumeLayout(False)
        flpScheduleButtons.ResumeLayout(False)
        flpRight.ResumeLayout(False)
        gbSchedule.ResumeLayout(False)
        gbSchedule.PerformLayout()
        pnlSingleConnection.ResumeLayout(False)
        flpBottomSectionTopDown.ResumeLayout(False)
        flpCurrentlyRecording.ResumeLayout(False)
        flpCurrentlyRecording.PerformLayout()
        flpRecordingLocationAndButton.ResumeLayout(False)
        flpRecordingLocationAndButton.PerformLayout()
        FlowLayoutPanel6.ResumeLayout(False)
        FlowLayoutPanel6.PerformLayout()
        flpBitRate.ResumeLayout(False)
        flpBitRate.PerformLayout()
        flpPlaybackButtons.ResumeLayout(False)
        flpRecordingTypeLeftRight.ResumeLayout(False)
        flpRecordingTypeLeftRight.PerformLayout()
        ResumeLayout(False)
    End Sub

    Friend WithEvents tlpMainScreen As TableLayoutPanel
    Friend WithEvents tlpInner As TableLayoutPanel
    Friend WithEvents flpBottomSectionTopDown As FlowLayoutPanel
    Friend WithEvents flpCurrentlyRecording As FlowLayoutPanel
    Friend WithEvents DungeonLabel1 As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents lblCurrentlyRecording As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents FlowLayoutPanel6 As FlowLayoutPanel
    Friend WithEvents DungeonLabel2 As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents lblRecordingFolder As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents lblFreeSpace As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents btnStopRecording As ReaLTaiizor.Controls.HopeRoundButton
    Friend WithEvents lvRecordings As ReaLTaiizor.Controls.MaterialListView
    Friend WithEvents colFilename As ColumnHeader
    Friend WithEvents colSize As ColumnHeader
    Friend WithEvents colCreated As ColumnHeader
    Friend WithEvents flpPlaybackButtons As FlowLayoutPanel
    Friend WithEvents btnDeleteSelected As ReaLTaiizor.Controls.HopeRoundButton
    Friend WithEvents btnPlaySelected As ReaLTaiizor.Controls.HopeRoundButton
    Friend WithEvents btnClose As ReaLTaiizor.Controls.HopeRoundButton
    Friend WithEvents flpRecordingTypeLeftRight As FlowLayoutPanel
    Friend WithEvents DungeonLabel4 As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents DungeonLabel10 As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents swcRecordingType As ReaLTaiizor.Controls.HopeSwitch
    Friend WithEvents DungeonLabel11 As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents bgwDeleteBatchSchedule As System.ComponentModel.BackgroundWorker
    Friend WithEvents tlpScheduled As TableLayoutPanel
    Friend WithEvents flpScheduleButtons As FlowLayoutPanel
    Friend WithEvents btnDeleteSchedule As ReaLTaiizor.Controls.HopeRoundButton
    Friend WithEvents btnEditSelected As ReaLTaiizor.Controls.HopeRoundButton
    Friend WithEvents btnAddManualSchedule As ReaLTaiizor.Controls.HopeRoundButton
    Friend WithEvents flpRight As FlowLayoutPanel
    Friend WithEvents gbSchedule As ReaLTaiizor.Controls.ParrotGroupBox
    Friend WithEvents pnlSingleConnection As ReaLTaiizor.Controls.LostPanel
    Friend WithEvents tbSingleSubReminder As ReaLTaiizor.Controls.DungeonRichTextBox
    Friend WithEvents rbtnShowAllHost As ReaLTaiizor.Controls.FoxRadioButton
    Friend WithEvents rbtnShowAllUser As ReaLTaiizor.Controls.FoxRadioButton
    Friend WithEvents DungeonLabel3 As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents lvSchedule As ReaLTaiizor.Controls.MaterialListView
    Friend WithEvents colStartRecording As ColumnHeader
    Friend WithEvents colEndRecording As ColumnHeader
    Friend WithEvents colChannel As ColumnHeader
    Friend WithEvents colHostname As ColumnHeader
    Friend WithEvents lblDivider As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents flpRecordingLocationAndButton As FlowLayoutPanel
    Friend WithEvents lblRecordingBitRate As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents tbRecordingBitrate As ReaLTaiizor.Controls.DungeonTextBox
    Friend WithEvents flpBitRate As FlowLayoutPanel
End Class
