Partial Class mainForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New ComponentModel.Container()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(mainForm))
        tmrClockTimer = New Timer(components)
        pnlListViews = New ReaLTaiizor.Controls.LostBorderPanel()
        lblPrecording = New ReaLTaiizor.Controls.DungeonLabel()
        TableLayoutPanel4 = New TableLayoutPanel()
        lvStream = New ReaLTaiizor.Controls.MaterialListView()
        ColumnHeader3 = New ColumnHeader()
        cmsRightClick = New ContextMenuStrip(components)
        tsmLocateStream = New ToolStripMenuItem()
        tsmRecordStream = New ToolStripMenuItem()
        tsmAddPlaylist = New ToolStripMenuItem()
        lvCategory = New ReaLTaiizor.Controls.MaterialListView()
        ColumnHeader2 = New ColumnHeader()
        lblCategories = New ReaLTaiizor.Controls.DungeonLabel()
        lblChannels = New ReaLTaiizor.Controls.DungeonLabel()
        pnlUserArea = New ReaLTaiizor.Controls.LostBorderPanel()
        FlowLayoutPanel1 = New FlowLayoutPanel()
        DungeonLabel13 = New ReaLTaiizor.Controls.DungeonLabel()
        tbActiveConnections = New ReaLTaiizor.Controls.DungeonTextBox()
        DungeonLabel14 = New ReaLTaiizor.Controls.DungeonLabel()
        tbMaxConnections = New ReaLTaiizor.Controls.DungeonTextBox()
        lblAsOf = New ReaLTaiizor.Controls.DungeonLabel()
        lblExpiryWarn = New ReaLTaiizor.Controls.DungeonLabel()
        FlowLayoutPanel5 = New FlowLayoutPanel()
        lblLocalTime = New ReaLTaiizor.Controls.DungeonLabel()
        tbLocalTime = New ReaLTaiizor.Controls.DungeonTextBox()
        lblUKTime = New ReaLTaiizor.Controls.DungeonLabel()
        tbUKTime = New ReaLTaiizor.Controls.DungeonTextBox()
        DungeonLabel12 = New ReaLTaiizor.Controls.DungeonLabel()
        FlowLayoutPanel4 = New FlowLayoutPanel()
        lblQueued = New ReaLTaiizor.Controls.DungeonLabel()
        tbQueuedSchedule = New ReaLTaiizor.Controls.DungeonTextBox()
        lblEditNext = New ReaLTaiizor.Controls.LinkLabelEdit()
        lblRecordingNow = New ReaLTaiizor.Controls.DungeonLabel()
        tbRecordingNow = New ReaLTaiizor.Controls.DungeonTextBox()
        lblEditNow = New ReaLTaiizor.Controls.LinkLabelEdit()
        FlowLayoutPanel3 = New FlowLayoutPanel()
        DungeonLabel2 = New ReaLTaiizor.Controls.DungeonLabel()
        swcFavourite = New ReaLTaiizor.Controls.HopeSwitch()
        DungeonLabel11 = New ReaLTaiizor.Controls.DungeonLabel()
        flpNotificationIcons = New FlowLayoutPanel()
        imgHidden = New ReaLTaiizor.Controls.HopePictureBox()
        imgLocked = New ReaLTaiizor.Controls.HopePictureBox()
        imgBookmark = New ReaLTaiizor.Controls.HopePictureBox()
        imgRecordings = New ReaLTaiizor.Controls.HopePictureBox()
        imgUpdate = New ReaLTaiizor.Controls.HopePictureBox()
        imgCastable = New ReaLTaiizor.Controls.HopePictureBox()
        imgPlaylist = New ReaLTaiizor.Controls.HopePictureBox()
        bdgAlerts = New ReaLTaiizor.Controls.Badge()
        DungeonLabel1 = New ReaLTaiizor.Controls.DungeonLabel()
        DungeonLabel3 = New ReaLTaiizor.Controls.DungeonLabel()
        tbLastRefresh = New ReaLTaiizor.Controls.DungeonTextBox()
        TableLayoutPanel1 = New TableLayoutPanel()
        LostPanel1 = New ReaLTaiizor.Controls.LostPanel()
        spnConnectingSpinner = New ReaLTaiizor.Controls.PoisonProgressSpinner()
        lblConnecting = New ReaLTaiizor.Controls.DungeonLabel()
        DungeonLabel4 = New ReaLTaiizor.Controls.DungeonLabel()
        TableLayoutPanel2 = New TableLayoutPanel()
        DungeonLabel7 = New ReaLTaiizor.Controls.DungeonLabel()
        tbNowPlaying = New ReaLTaiizor.Controls.DungeonTextBox()
        DungeonLabel5 = New ReaLTaiizor.Controls.DungeonLabel()
        DungeonLabel8 = New ReaLTaiizor.Controls.DungeonLabel()
        DungeonLabel10 = New ReaLTaiizor.Controls.DungeonLabel()
        imgChannelIcon = New ReaLTaiizor.Controls.HopePictureBox()
        DungeonLabel9 = New ReaLTaiizor.Controls.DungeonLabel()
        tbFPS = New ReaLTaiizor.Controls.DungeonTextBox()
        tbInputBitrate = New ReaLTaiizor.Controls.DungeonTextBox()
        DungeonLabel6 = New ReaLTaiizor.Controls.DungeonLabel()
        tbEPGNow = New ReaLTaiizor.Controls.DungeonTextBox()
        tbEPGNext = New ReaLTaiizor.Controls.DungeonTextBox()
        tbResolution = New ReaLTaiizor.Controls.DungeonTextBox()
        pnlTableLayout = New TableLayoutPanel()
        VideoView = New LibVLCSharp.WinForms.VideoView()
        pnlControls = New ReaLTaiizor.Controls.LostBorderPanel()
        btnCast = New PictureBox()
        btnBookmark = New PictureBox()
        lblAspectRatioType = New ReaLTaiizor.Controls.DungeonLabel()
        lblTotalTime = New ReaLTaiizor.Controls.DungeonLabel()
        pbrVideoSeek = New ReaLTaiizor.Controls.DungeonProgressBar()
        lblCurrentTime = New ReaLTaiizor.Controls.DungeonLabel()
        lblVolume = New ReaLTaiizor.Controls.DungeonLabel()
        trkVolume = New ReaLTaiizor.Controls.TrackBar()
        btnRecording = New PictureBox()
        btnToggleMute = New PictureBox()
        btnMediaSettings = New PictureBox()
        btnPopOut = New PictureBox()
        btnFullScreen = New PictureBox()
        btnFastForward = New PictureBox()
        btnRewind = New PictureBox()
        btnStop = New PictureBox()
        btnPlayPause = New PictureBox()
        niNotify = New NotifyIcon(components)
        FlowLayoutPanel2 = New FlowLayoutPanel()
        btnLiveTV = New ReaLTaiizor.Controls.HopePictureBox()
        btnSeries = New PictureBox()
        btnMovies = New PictureBox()
        btnEPG = New PictureBox()
        btnSearch = New PictureBox()
        btnChannelManager = New PictureBox()
        flpMenu = New FlowLayoutPanel()
        btnRecordingManager = New PictureBox()
        SpaceSeparatorHorizontal1 = New ReaLTaiizor.Controls.SpaceSeparatorHorizontal()
        btnSettings = New PictureBox()
        btnHelp = New PictureBox()
        SpaceSeparatorHorizontal2 = New ReaLTaiizor.Controls.SpaceSeparatorHorizontal()
        btnRefresh = New PictureBox()
        btnExit = New PictureBox()
        ttGeneric = New ToolTip(components)
        tmrRecordingTimer = New Timer(components)
        tmrCastingTimer = New Timer(components)
        tmrTaskTimer = New Timer(components)
        tmrRecordingHeartbeat = New Timer(components)
        tmrPrecordCheck = New Timer(components)
        pnlListViews.SuspendLayout()
        TableLayoutPanel4.SuspendLayout()
        cmsRightClick.SuspendLayout()
        pnlUserArea.SuspendLayout()
        FlowLayoutPanel1.SuspendLayout()
        FlowLayoutPanel5.SuspendLayout()
        FlowLayoutPanel4.SuspendLayout()
        FlowLayoutPanel3.SuspendLayout()
        flpNotificationIcons.SuspendLayout()
        CType(imgHidden, ComponentModel.ISupportInitialize).BeginInit()
        CType(imgLocked, ComponentModel.ISupportInitialize).BeginInit()
        CType(imgBookmark, ComponentModel.ISupportInitialize).BeginInit()
        CType(imgRecordings, ComponentModel.ISupportInitialize).BeginInit()
        CType(imgUpdate, ComponentModel.ISupportInitialize).BeginInit()
        CType(imgCastable, ComponentModel.ISupportInitialize).BeginInit()
        CType(imgPlaylist, ComponentModel.ISupportInitialize).BeginInit()
        TableLayoutPanel1.SuspendLayout()
        LostPanel1.SuspendLayout()
        TableLayoutPanel2.SuspendLayout()
        CType(imgChannelIcon, ComponentModel.ISupportInitialize).BeginInit()
        pnlTableLayout.SuspendLayout()
        CType(VideoView, ComponentModel.ISupportInitialize).BeginInit()
        pnlControls.SuspendLayout()
        CType(btnCast, ComponentModel.ISupportInitialize).BeginInit()
        CType(btnBookmark, ComponentModel.ISupportInitialize).BeginInit()
        CType(btnRecording, ComponentModel.ISupportInitialize).BeginInit()
        CType(btnToggleMute, ComponentModel.ISupportInitialize).BeginInit()
        CType(btnMediaSettings, ComponentModel.ISupportInitialize).BeginInit()
        CType(btnPopOut, ComponentModel.ISupportInitialize).BeginInit()
        CType(btnFullScreen, ComponentModel.ISupportInitialize).BeginInit()
        CType(btnFastForward, ComponentModel.ISupportInitialize).BeginInit()
        CType(btnRewind, ComponentModel.ISupportInitialize).BeginInit()
        CType(btnStop, ComponentModel.ISupportInitialize).BeginInit()
        CType(btnPlayPause, ComponentModel.ISupportInitialize).BeginInit()
        FlowLayoutPanel2.SuspendLayout()
        CType(btnLiveTV, ComponentModel.ISupportInitialize).BeginInit()
        CType(btnSeries, ComponentModel.ISupportInitialize).BeginInit()
        CType(btnMovies, ComponentModel.ISupportInitialize).BeginInit()
        CType(btnEPG, ComponentModel.ISupportInitialize).BeginInit()
        CType(btnSearch, ComponentModel.ISupportInitialize).BeginInit()
        CType(btnChannelManager, ComponentModel.ISupportInitialize).BeginInit()
        flpMenu.SuspendLayout()
        CType(btnRecordingManager, ComponentModel.ISupportInitialize).BeginInit()
        CType(btnSettings, ComponentModel.ISupportInitialize).BeginInit()
        CType(btnHelp, ComponentModel.ISupportInitialize).BeginInit()
        CType(btnRefresh, ComponentModel.ISupportInitialize).BeginInit()
        CType(btnExit, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' pnlListViews
        ' 
        pnlListViews.BackColor = SystemColors.GradientActiveCaption
        pnlListViews.BorderColor = SystemColors.GradientInactiveCaption
        pnlListViews.Controls.Add(lblPrecording)
        pnlListViews.Controls.Add(TableLayoutPanel4)
        pnlListViews.Controls.Add(pnlUserArea)
        pnlListViews.Font = New Font("Segoe UI", 12F, FontStyle.Regular, GraphicsUnit.Point)
        pnlListViews.ForeColor = Color.White
        pnlListViews.Location = New Point(72, 3)
        pnlListViews.Name = "pnlListViews"
        pnlListViews.Padding = New Padding(5)
        pnlListViews.ShowText = True
        pnlListViews.Size = New Size(782, 815)
        pnlListViews.TabIndex = 1
        pnlListViews.TabStop = False
        ' 
        ' lblPrecording
        ' 
        lblPrecording.AutoSize = True
        lblPrecording.BackColor = Color.Transparent
        lblPrecording.Font = New Font("Segoe UI Semibold", 11.25F, FontStyle.Bold, GraphicsUnit.Point)
        lblPrecording.ForeColor = Color.FromArgb(CByte(76), CByte(76), CByte(77))
        lblPrecording.Location = New Point(565, 668)
        lblPrecording.Name = "lblPrecording"
        lblPrecording.Size = New Size(199, 20)
        lblPrecording.TabIndex = 11
        lblPrecording.Text = "Pre-Recording Check Active"
        lblPrecording.Visible = False
        ' 
        ' TableLayoutPanel4
        ' 
        TableLayoutPanel4.ColumnCount = 2
        TableLayoutPanel4.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 43.068394F))
        TableLayoutPanel4.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 56.931606F))
        TableLayoutPanel4.Controls.Add(lvStream, 1, 1)
        TableLayoutPanel4.Controls.Add(lvCategory, 0, 1)
        TableLayoutPanel4.Controls.Add(lblCategories, 0, 0)
        TableLayoutPanel4.Controls.Add(lblChannels, 1, 0)
        TableLayoutPanel4.Location = New Point(5, 9)
        TableLayoutPanel4.Name = "TableLayoutPanel4"
        TableLayoutPanel4.RowCount = 2
        TableLayoutPanel4.RowStyles.Add(New RowStyle(SizeType.Percent, 2.8132992F))
        TableLayoutPanel4.RowStyles.Add(New RowStyle(SizeType.Percent, 97.1867F))
        TableLayoutPanel4.Size = New Size(551, 782)
        TableLayoutPanel4.TabIndex = 9
        ' 
        ' lvStream
        ' 
        lvStream.Activation = ItemActivation.OneClick
        lvStream.AutoSizeTable = False
        lvStream.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(255))
        lvStream.BorderStyle = BorderStyle.None
        lvStream.Columns.AddRange(New ColumnHeader() {ColumnHeader3})
        lvStream.ContextMenuStrip = cmsRightClick
        lvStream.Depth = 0
        lvStream.Dock = DockStyle.Fill
        lvStream.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point)
        lvStream.FullRowSelect = True
        lvStream.HeaderStyle = ColumnHeaderStyle.None
        lvStream.Location = New Point(240, 25)
        lvStream.MinimumSize = New Size(200, 100)
        lvStream.MouseLocation = New Point(-1, -1)
        lvStream.MouseState = ReaLTaiizor.Helper.MaterialDrawHelper.MaterialMouseState.OUT
        lvStream.MultiSelect = False
        lvStream.Name = "lvStream"
        lvStream.OwnerDraw = True
        lvStream.ShowGroups = False
        lvStream.Size = New Size(308, 754)
        lvStream.Sorting = SortOrder.Ascending
        lvStream.TabIndex = 13
        lvStream.UseCompatibleStateImageBehavior = False
        lvStream.View = View.Details
        ' 
        ' cmsRightClick
        ' 
        cmsRightClick.Items.AddRange(New ToolStripItem() {tsmLocateStream, tsmRecordStream, tsmAddPlaylist})
        cmsRightClick.Name = "cmsRightClick"
        cmsRightClick.Size = New Size(198, 70)
        ' 
        ' tsmLocateStream
        ' 
        tsmLocateStream.Enabled = False
        tsmLocateStream.Name = "tsmLocateStream"
        tsmLocateStream.Size = New Size(197, 22)
        tsmLocateStream.Text = "Locate this Stream"
        tsmLocateStream.Visible = False
        ' 
        ' tsmRecordStream
        ' 
        tsmRecordStream.Enabled = False
        tsmRecordStream.Name = "tsmRecordStream"
        tsmRecordStream.Size = New Size(197, 22)
        tsmRecordStream.Text = "Record without playing"
        tsmRecordStream.Visible = False
        ' 
        ' tsmAddPlaylist
        ' 
        tsmAddPlaylist.Name = "tsmAddPlaylist"
        tsmAddPlaylist.Size = New Size(197, 22)
        tsmAddPlaylist.Text = "Add to Playlist"
        ' 
        ' lvCategory
        ' 
        lvCategory.Activation = ItemActivation.OneClick
        lvCategory.AutoSizeTable = False
        lvCategory.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(255))
        lvCategory.BorderStyle = BorderStyle.None
        lvCategory.Columns.AddRange(New ColumnHeader() {ColumnHeader2})
        lvCategory.Depth = 0
        lvCategory.Dock = DockStyle.Fill
        lvCategory.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point)
        lvCategory.FullRowSelect = True
        lvCategory.HeaderStyle = ColumnHeaderStyle.None
        lvCategory.Location = New Point(3, 25)
        lvCategory.MinimumSize = New Size(200, 100)
        lvCategory.MouseLocation = New Point(-1, -1)
        lvCategory.MouseState = ReaLTaiizor.Helper.MaterialDrawHelper.MaterialMouseState.OUT
        lvCategory.MultiSelect = False
        lvCategory.Name = "lvCategory"
        lvCategory.OwnerDraw = True
        lvCategory.ShowGroups = False
        lvCategory.Size = New Size(231, 754)
        lvCategory.TabIndex = 13
        lvCategory.UseCompatibleStateImageBehavior = False
        lvCategory.View = View.Details
        ' 
        ' lblCategories
        ' 
        lblCategories.Anchor = AnchorStyles.None
        lblCategories.AutoSize = True
        lblCategories.BackColor = Color.Transparent
        lblCategories.Font = New Font("Segoe UI", 11.25F, FontStyle.Bold, GraphicsUnit.Point)
        lblCategories.ForeColor = Color.FromArgb(CByte(76), CByte(76), CByte(77))
        lblCategories.Location = New Point(75, 1)
        lblCategories.Name = "lblCategories"
        lblCategories.Size = New Size(87, 20)
        lblCategories.TabIndex = 1
        lblCategories.Text = "Categories:"
        ' 
        ' lblChannels
        ' 
        lblChannels.Anchor = AnchorStyles.None
        lblChannels.AutoSize = True
        lblChannels.BackColor = Color.Transparent
        lblChannels.Font = New Font("Segoe UI", 11.25F, FontStyle.Bold, GraphicsUnit.Point)
        lblChannels.ForeColor = Color.FromArgb(CByte(76), CByte(76), CByte(77))
        lblChannels.Location = New Point(356, 1)
        lblChannels.Name = "lblChannels"
        lblChannels.Size = New Size(76, 20)
        lblChannels.TabIndex = 3
        lblChannels.Text = "Channels:"
        ' 
        ' pnlUserArea
        ' 
        pnlUserArea.BackColor = SystemColors.GradientActiveCaption
        pnlUserArea.BorderColor = SystemColors.ActiveCaption
        pnlUserArea.Controls.Add(FlowLayoutPanel1)
        pnlUserArea.Controls.Add(lblExpiryWarn)
        pnlUserArea.Controls.Add(FlowLayoutPanel5)
        pnlUserArea.Controls.Add(DungeonLabel12)
        pnlUserArea.Controls.Add(FlowLayoutPanel4)
        pnlUserArea.Controls.Add(FlowLayoutPanel3)
        pnlUserArea.Controls.Add(DungeonLabel11)
        pnlUserArea.Controls.Add(flpNotificationIcons)
        pnlUserArea.Controls.Add(DungeonLabel1)
        pnlUserArea.Font = New Font("Segoe UI", 12F, FontStyle.Regular, GraphicsUnit.Point)
        pnlUserArea.ForeColor = Color.White
        pnlUserArea.Location = New Point(562, 34)
        pnlUserArea.Name = "pnlUserArea"
        pnlUserArea.Padding = New Padding(5)
        pnlUserArea.ShowText = True
        pnlUserArea.Size = New Size(207, 620)
        pnlUserArea.TabIndex = 6
        ' 
        ' FlowLayoutPanel1
        ' 
        FlowLayoutPanel1.Controls.Add(DungeonLabel13)
        FlowLayoutPanel1.Controls.Add(tbActiveConnections)
        FlowLayoutPanel1.Controls.Add(DungeonLabel14)
        FlowLayoutPanel1.Controls.Add(tbMaxConnections)
        FlowLayoutPanel1.Controls.Add(lblAsOf)
        FlowLayoutPanel1.FlowDirection = FlowDirection.TopDown
        FlowLayoutPanel1.Location = New Point(3, 498)
        FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        FlowLayoutPanel1.Size = New Size(200, 115)
        FlowLayoutPanel1.TabIndex = 17
        ' 
        ' DungeonLabel13
        ' 
        DungeonLabel13.AutoSize = True
        DungeonLabel13.BackColor = Color.Transparent
        DungeonLabel13.Dock = DockStyle.Fill
        DungeonLabel13.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point)
        DungeonLabel13.ForeColor = Color.FromArgb(CByte(76), CByte(76), CByte(77))
        DungeonLabel13.Location = New Point(3, 0)
        DungeonLabel13.Name = "DungeonLabel13"
        DungeonLabel13.Size = New Size(105, 13)
        DungeonLabel13.TabIndex = 1
        DungeonLabel13.Text = "Active Connections"
        ' 
        ' tbActiveConnections
        ' 
        tbActiveConnections.BackColor = Color.Transparent
        tbActiveConnections.BorderColor = Color.FromArgb(CByte(180), CByte(180), CByte(180))
        tbActiveConnections.CausesValidation = False
        tbActiveConnections.EdgeColor = Color.White
        tbActiveConnections.Enabled = False
        tbActiveConnections.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point)
        tbActiveConnections.ForeColor = Color.DimGray
        tbActiveConnections.Location = New Point(3, 16)
        tbActiveConnections.MaxLength = 32767
        tbActiveConnections.Multiline = False
        tbActiveConnections.Name = "tbActiveConnections"
        tbActiveConnections.ReadOnly = False
        tbActiveConnections.Size = New Size(74, 25)
        tbActiveConnections.TabIndex = 1
        tbActiveConnections.TabStop = False
        tbActiveConnections.TextAlignment = HorizontalAlignment.Left
        tbActiveConnections.UseSystemPasswordChar = False
        ' 
        ' DungeonLabel14
        ' 
        DungeonLabel14.AutoSize = True
        DungeonLabel14.BackColor = Color.Transparent
        DungeonLabel14.Dock = DockStyle.Fill
        DungeonLabel14.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point)
        DungeonLabel14.ForeColor = Color.FromArgb(CByte(76), CByte(76), CByte(77))
        DungeonLabel14.Location = New Point(3, 44)
        DungeonLabel14.Name = "DungeonLabel14"
        DungeonLabel14.Size = New Size(105, 13)
        DungeonLabel14.TabIndex = 3
        DungeonLabel14.Text = "Max Connections"
        ' 
        ' tbMaxConnections
        ' 
        tbMaxConnections.BackColor = Color.Transparent
        tbMaxConnections.BorderColor = Color.FromArgb(CByte(180), CByte(180), CByte(180))
        tbMaxConnections.CausesValidation = False
        tbMaxConnections.EdgeColor = Color.White
        tbMaxConnections.Enabled = False
        tbMaxConnections.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point)
        tbMaxConnections.ForeColor = Color.DimGray
        tbMaxConnections.Location = New Point(3, 60)
        tbMaxConnections.MaxLength = 32767
        tbMaxConnections.Multiline = False
        tbMaxConnections.Name = "tbMaxConnections"
        tbMaxConnections.ReadOnly = False
        tbMaxConnections.Size = New Size(74, 25)
        tbMaxConnections.TabIndex = 3
        tbMaxConnections.TabStop = False
        tbMaxConnections.TextAlignment = HorizontalAlignment.Left
        tbMaxConnections.UseSystemPasswordChar = False
        ' 
        ' lblAsOf
        ' 
        lblAsOf.AutoSize = True
        lblAsOf.BackColor = Color.Transparent
        lblAsOf.Dock = DockStyle.Fill
        lblAsOf.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point)
        lblAsOf.ForeColor = Color.FromArgb(CByte(76), CByte(76), CByte(77))
        lblAsOf.Location = New Point(3, 88)
        lblAsOf.Name = "lblAsOf"
        lblAsOf.Size = New Size(105, 13)
        lblAsOf.TabIndex = 4
        lblAsOf.Text = "(As of )"
        ' 
        ' lblExpiryWarn
        ' 
        lblExpiryWarn.AutoSize = True
        lblExpiryWarn.BackColor = Color.Transparent
        lblExpiryWarn.Font = New Font("Segoe UI", 11F, FontStyle.Regular, GraphicsUnit.Point)
        lblExpiryWarn.ForeColor = Color.Red
        lblExpiryWarn.Location = New Point(16, 191)
        lblExpiryWarn.Name = "lblExpiryWarn"
        lblExpiryWarn.Size = New Size(173, 20)
        lblExpiryWarn.TabIndex = 16
        lblExpiryWarn.Text = "SUB EXPIRES IN 30 DAYS"
        lblExpiryWarn.Visible = False
        ' 
        ' FlowLayoutPanel5
        ' 
        FlowLayoutPanel5.Controls.Add(lblLocalTime)
        FlowLayoutPanel5.Controls.Add(tbLocalTime)
        FlowLayoutPanel5.Controls.Add(lblUKTime)
        FlowLayoutPanel5.Controls.Add(tbUKTime)
        FlowLayoutPanel5.FlowDirection = FlowDirection.TopDown
        FlowLayoutPanel5.Location = New Point(3, 380)
        FlowLayoutPanel5.Name = "FlowLayoutPanel5"
        FlowLayoutPanel5.Size = New Size(200, 99)
        FlowLayoutPanel5.TabIndex = 15
        ' 
        ' lblLocalTime
        ' 
        lblLocalTime.AutoSize = True
        lblLocalTime.BackColor = Color.Transparent
        lblLocalTime.Dock = DockStyle.Fill
        lblLocalTime.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point)
        lblLocalTime.ForeColor = Color.FromArgb(CByte(76), CByte(76), CByte(77))
        lblLocalTime.Location = New Point(3, 0)
        lblLocalTime.Name = "lblLocalTime"
        lblLocalTime.Size = New Size(125, 13)
        lblLocalTime.TabIndex = 1
        lblLocalTime.Text = "Local Time"
        ' 
        ' tbLocalTime
        ' 
        tbLocalTime.BackColor = Color.Transparent
        tbLocalTime.BorderColor = Color.FromArgb(CByte(180), CByte(180), CByte(180))
        tbLocalTime.EdgeColor = Color.White
        tbLocalTime.Enabled = False
        tbLocalTime.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point)
        tbLocalTime.ForeColor = Color.DimGray
        tbLocalTime.Location = New Point(3, 16)
        tbLocalTime.MaxLength = 32767
        tbLocalTime.Multiline = False
        tbLocalTime.Name = "tbLocalTime"
        tbLocalTime.ReadOnly = False
        tbLocalTime.Size = New Size(125, 25)
        tbLocalTime.TabIndex = 1
        tbLocalTime.TabStop = False
        tbLocalTime.TextAlignment = HorizontalAlignment.Left
        tbLocalTime.UseSystemPasswordChar = False
        ' 
        ' lblUKTime
        ' 
        lblUKTime.AutoSize = True
        lblUKTime.BackColor = Color.Transparent
        lblUKTime.Dock = DockStyle.Fill
        lblUKTime.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point)
        lblUKTime.ForeColor = Color.FromArgb(CByte(76), CByte(76), CByte(77))
        lblUKTime.Location = New Point(3, 44)
        lblUKTime.Name = "lblUKTime"
        lblUKTime.Size = New Size(125, 13)
        lblUKTime.TabIndex = 3
        lblUKTime.Text = "UK Time"
        ' 
        ' tbUKTime
        ' 
        tbUKTime.BackColor = Color.Transparent
        tbUKTime.BorderColor = Color.FromArgb(CByte(180), CByte(180), CByte(180))
        tbUKTime.EdgeColor = Color.White
        tbUKTime.Enabled = False
        tbUKTime.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point)
        tbUKTime.ForeColor = Color.DimGray
        tbUKTime.Location = New Point(3, 60)
        tbUKTime.MaxLength = 32767
        tbUKTime.Multiline = False
        tbUKTime.Name = "tbUKTime"
        tbUKTime.ReadOnly = False
        tbUKTime.Size = New Size(125, 25)
        tbUKTime.TabIndex = 3
        tbUKTime.TabStop = False
        tbUKTime.TextAlignment = HorizontalAlignment.Left
        tbUKTime.UseSystemPasswordChar = False
        ' 
        ' DungeonLabel12
        ' 
        DungeonLabel12.AutoSize = True
        DungeonLabel12.BackColor = Color.Transparent
        DungeonLabel12.Font = New Font("Segoe UI Semibold", 12F, FontStyle.Bold, GraphicsUnit.Point)
        DungeonLabel12.ForeColor = Color.FromArgb(CByte(76), CByte(76), CByte(77))
        DungeonLabel12.Location = New Point(3, 222)
        DungeonLabel12.Name = "DungeonLabel12"
        DungeonLabel12.Size = New Size(157, 21)
        DungeonLabel12.TabIndex = 14
        DungeonLabel12.Text = "Recording Schedule"
        ' 
        ' FlowLayoutPanel4
        ' 
        FlowLayoutPanel4.Controls.Add(lblQueued)
        FlowLayoutPanel4.Controls.Add(tbQueuedSchedule)
        FlowLayoutPanel4.Controls.Add(lblEditNext)
        FlowLayoutPanel4.Controls.Add(lblRecordingNow)
        FlowLayoutPanel4.Controls.Add(tbRecordingNow)
        FlowLayoutPanel4.Controls.Add(lblEditNow)
        FlowLayoutPanel4.FlowDirection = FlowDirection.TopDown
        FlowLayoutPanel4.Location = New Point(3, 249)
        FlowLayoutPanel4.Name = "FlowLayoutPanel4"
        FlowLayoutPanel4.Size = New Size(200, 125)
        FlowLayoutPanel4.TabIndex = 13
        ' 
        ' lblQueued
        ' 
        lblQueued.AutoSize = True
        lblQueued.BackColor = Color.Transparent
        lblQueued.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point)
        lblQueued.ForeColor = Color.FromArgb(CByte(76), CByte(76), CByte(77))
        lblQueued.Location = New Point(3, 0)
        lblQueued.Name = "lblQueued"
        lblQueued.Size = New Size(80, 13)
        lblQueued.TabIndex = 10
        lblQueued.Text = "Next in Queue"
        ' 
        ' tbQueuedSchedule
        ' 
        tbQueuedSchedule.Anchor = AnchorStyles.None
        tbQueuedSchedule.BackColor = Color.Transparent
        tbQueuedSchedule.BorderColor = Color.FromArgb(CByte(180), CByte(180), CByte(180))
        tbQueuedSchedule.EdgeColor = Color.White
        tbQueuedSchedule.Enabled = False
        tbQueuedSchedule.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point)
        tbQueuedSchedule.ForeColor = Color.DimGray
        tbQueuedSchedule.Location = New Point(3, 16)
        tbQueuedSchedule.MaxLength = 32767
        tbQueuedSchedule.Multiline = False
        tbQueuedSchedule.Name = "tbQueuedSchedule"
        tbQueuedSchedule.ReadOnly = True
        tbQueuedSchedule.Size = New Size(194, 25)
        tbQueuedSchedule.TabIndex = 11
        tbQueuedSchedule.TabStop = False
        tbQueuedSchedule.TextAlignment = HorizontalAlignment.Left
        tbQueuedSchedule.UseSystemPasswordChar = False
        ' 
        ' lblEditNext
        ' 
        lblEditNext.ActiveLinkColor = Color.FromArgb(CByte(153), CByte(34), CByte(34))
        lblEditNext.AutoSize = True
        lblEditNext.BackColor = Color.Transparent
        lblEditNext.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point)
        lblEditNext.LinkBehavior = LinkBehavior.NeverUnderline
        lblEditNext.LinkColor = Color.FromArgb(CByte(76), CByte(76), CByte(77))
        lblEditNext.Location = New Point(160, 44)
        lblEditNext.Margin = New Padding(160, 0, 3, 0)
        lblEditNext.Name = "lblEditNext"
        lblEditNext.Size = New Size(27, 13)
        lblEditNext.TabIndex = 13
        lblEditNext.TabStop = True
        lblEditNext.Text = "Edit"
        lblEditNext.Visible = False
        lblEditNext.VisitedLinkColor = Color.FromArgb(CByte(32), CByte(34), CByte(37))
        ' 
        ' lblRecordingNow
        ' 
        lblRecordingNow.AutoSize = True
        lblRecordingNow.BackColor = Color.Transparent
        lblRecordingNow.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point)
        lblRecordingNow.ForeColor = Color.FromArgb(CByte(76), CByte(76), CByte(77))
        lblRecordingNow.Location = New Point(3, 57)
        lblRecordingNow.Name = "lblRecordingNow"
        lblRecordingNow.Size = New Size(87, 13)
        lblRecordingNow.TabIndex = 11
        lblRecordingNow.Text = "Recording Now"
        ' 
        ' tbRecordingNow
        ' 
        tbRecordingNow.BackColor = Color.Transparent
        tbRecordingNow.BorderColor = Color.FromArgb(CByte(180), CByte(180), CByte(180))
        tbRecordingNow.EdgeColor = Color.White
        tbRecordingNow.Enabled = False
        tbRecordingNow.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point)
        tbRecordingNow.ForeColor = Color.DimGray
        tbRecordingNow.Location = New Point(3, 73)
        tbRecordingNow.MaxLength = 32767
        tbRecordingNow.Multiline = False
        tbRecordingNow.Name = "tbRecordingNow"
        tbRecordingNow.ReadOnly = True
        tbRecordingNow.Size = New Size(194, 25)
        tbRecordingNow.TabIndex = 12
        tbRecordingNow.TabStop = False
        tbRecordingNow.TextAlignment = HorizontalAlignment.Left
        tbRecordingNow.UseSystemPasswordChar = False
        ' 
        ' lblEditNow
        ' 
        lblEditNow.ActiveLinkColor = Color.FromArgb(CByte(153), CByte(34), CByte(34))
        lblEditNow.AutoSize = True
        lblEditNow.BackColor = Color.Transparent
        lblEditNow.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point)
        lblEditNow.LinkBehavior = LinkBehavior.NeverUnderline
        lblEditNow.LinkColor = Color.FromArgb(CByte(76), CByte(76), CByte(77))
        lblEditNow.Location = New Point(160, 101)
        lblEditNow.Margin = New Padding(160, 0, 3, 0)
        lblEditNow.Name = "lblEditNow"
        lblEditNow.Size = New Size(27, 13)
        lblEditNow.TabIndex = 14
        lblEditNow.TabStop = True
        lblEditNow.Text = "Edit"
        lblEditNow.Visible = False
        lblEditNow.VisitedLinkColor = Color.FromArgb(CByte(32), CByte(34), CByte(37))
        ' 
        ' FlowLayoutPanel3
        ' 
        FlowLayoutPanel3.Controls.Add(DungeonLabel2)
        FlowLayoutPanel3.Controls.Add(swcFavourite)
        FlowLayoutPanel3.Location = New Point(11, 45)
        FlowLayoutPanel3.Name = "FlowLayoutPanel3"
        FlowLayoutPanel3.Size = New Size(183, 32)
        FlowLayoutPanel3.TabIndex = 12
        ' 
        ' DungeonLabel2
        ' 
        DungeonLabel2.AutoSize = True
        DungeonLabel2.BackColor = Color.Transparent
        DungeonLabel2.Dock = DockStyle.Fill
        DungeonLabel2.Font = New Font("Segoe UI", 11.25F, FontStyle.Regular, GraphicsUnit.Point)
        DungeonLabel2.ForeColor = Color.FromArgb(CByte(76), CByte(76), CByte(77))
        DungeonLabel2.Location = New Point(3, 0)
        DungeonLabel2.Name = "DungeonLabel2"
        DungeonLabel2.Size = New Size(126, 20)
        DungeonLabel2.TabIndex = 8
        DungeonLabel2.Text = "Favourite Channel"
        ' 
        ' swcFavourite
        ' 
        swcFavourite.AutoSize = True
        swcFavourite.BaseColor = Color.White
        swcFavourite.BaseOffColor = Color.FromArgb(CByte(220), CByte(223), CByte(230))
        swcFavourite.BaseOnColor = Color.FromArgb(CByte(64), CByte(158), CByte(255))
        swcFavourite.Dock = DockStyle.Fill
        swcFavourite.Enabled = False
        swcFavourite.Location = New Point(135, 3)
        swcFavourite.Name = "swcFavourite"
        swcFavourite.Size = New Size(40, 20)
        swcFavourite.TabIndex = 7
        ttGeneric.SetToolTip(swcFavourite, "Add or Remove the playing Channel as a Favourite.")
        swcFavourite.UseVisualStyleBackColor = True
        ' 
        ' DungeonLabel11
        ' 
        DungeonLabel11.Anchor = AnchorStyles.None
        DungeonLabel11.AutoSize = True
        DungeonLabel11.BackColor = Color.Transparent
        DungeonLabel11.Font = New Font("Segoe UI Semibold", 12F, FontStyle.Bold, GraphicsUnit.Point)
        DungeonLabel11.ForeColor = Color.FromArgb(CByte(76), CByte(76), CByte(77))
        DungeonLabel11.Location = New Point(52, 82)
        DungeonLabel11.Name = "DungeonLabel11"
        DungeonLabel11.Size = New Size(104, 21)
        DungeonLabel11.TabIndex = 10
        DungeonLabel11.Text = "Notifications"
        ' 
        ' flpNotificationIcons
        ' 
        flpNotificationIcons.Anchor = AnchorStyles.None
        flpNotificationIcons.BorderStyle = BorderStyle.FixedSingle
        flpNotificationIcons.Controls.Add(imgHidden)
        flpNotificationIcons.Controls.Add(imgLocked)
        flpNotificationIcons.Controls.Add(imgBookmark)
        flpNotificationIcons.Controls.Add(imgRecordings)
        flpNotificationIcons.Controls.Add(imgUpdate)
        flpNotificationIcons.Controls.Add(imgCastable)
        flpNotificationIcons.Controls.Add(imgPlaylist)
        flpNotificationIcons.Controls.Add(bdgAlerts)
        flpNotificationIcons.Location = New Point(4, 106)
        flpNotificationIcons.Name = "flpNotificationIcons"
        flpNotificationIcons.Size = New Size(193, 79)
        flpNotificationIcons.TabIndex = 9
        ' 
        ' imgHidden
        ' 
        imgHidden.BackColor = Color.FromArgb(CByte(192), CByte(196), CByte(204))
        imgHidden.Dock = DockStyle.Fill
        imgHidden.Image = My.Resources.Resources.hiddensmall
        imgHidden.Location = New Point(3, 3)
        imgHidden.Name = "imgHidden"
        imgHidden.PixelOffsetType = Drawing2D.PixelOffsetMode.HighQuality
        imgHidden.Size = New Size(32, 32)
        imgHidden.SizeMode = PictureBoxSizeMode.AutoSize
        imgHidden.SmoothingType = Drawing2D.SmoothingMode.HighQuality
        imgHidden.TabIndex = 1
        imgHidden.TabStop = False
        imgHidden.TextRenderingType = Drawing.Text.TextRenderingHint.ClearTypeGridFit
        ttGeneric.SetToolTip(imgHidden, "You have Hidden Categories.  Click to open Channel Manager.")
        imgHidden.Visible = False
        ' 
        ' imgLocked
        ' 
        imgLocked.BackColor = Color.FromArgb(CByte(192), CByte(196), CByte(204))
        imgLocked.Dock = DockStyle.Fill
        imgLocked.Image = My.Resources.Resources.lockedsmall
        imgLocked.Location = New Point(41, 3)
        imgLocked.Name = "imgLocked"
        imgLocked.PixelOffsetType = Drawing2D.PixelOffsetMode.HighQuality
        imgLocked.Size = New Size(32, 32)
        imgLocked.SizeMode = PictureBoxSizeMode.AutoSize
        imgLocked.SmoothingType = Drawing2D.SmoothingMode.HighQuality
        imgLocked.TabIndex = 0
        imgLocked.TabStop = False
        imgLocked.TextRenderingType = Drawing.Text.TextRenderingHint.ClearTypeGridFit
        ttGeneric.SetToolTip(imgLocked, "You have Locked Channels.  Click to reveal.")
        imgLocked.Visible = False
        ' 
        ' imgBookmark
        ' 
        imgBookmark.BackColor = Color.FromArgb(CByte(192), CByte(196), CByte(204))
        imgBookmark.Dock = DockStyle.Fill
        imgBookmark.Image = My.Resources.Resources.bookmarksmall
        imgBookmark.Location = New Point(79, 3)
        imgBookmark.Name = "imgBookmark"
        imgBookmark.PixelOffsetType = Drawing2D.PixelOffsetMode.HighQuality
        imgBookmark.Size = New Size(32, 32)
        imgBookmark.SizeMode = PictureBoxSizeMode.AutoSize
        imgBookmark.SmoothingType = Drawing2D.SmoothingMode.HighQuality
        imgBookmark.TabIndex = 2
        imgBookmark.TabStop = False
        imgBookmark.TextRenderingType = Drawing.Text.TextRenderingHint.ClearTypeGridFit
        ttGeneric.SetToolTip(imgBookmark, "You have Bookmarks for VOD (Series or Movies) or Watchlist items.  Click to op" &
        "en Manager.")
        imgBookmark.Visible = False
        ' 
        ' imgRecordings
        ' 
        imgRecordings.BackColor = Color.FromArgb(CByte(192), CByte(196), CByte(204))
        imgRecordings.Dock = DockStyle.Fill
        imgRecordings.Image = My.Resources.Resources.recording
        imgRecordings.Location = New Point(117, 3)
        imgRecordings.Name = "imgRecordings"
        imgRecordings.PixelOffsetType = Drawing2D.PixelOffsetMode.HighQuality
        imgRecordings.Size = New Size(32, 32)
        imgRecordings.SizeMode = PictureBoxSizeMode.AutoSize
        imgRecordings.SmoothingType = Drawing2D.SmoothingMode.HighQuality
        imgRecordings.TabIndex = 3
        imgRecordings.TabStop = False
        imgRecordings.TextRenderingType = Drawing.Text.TextRenderingHint.ClearTypeGridFit
        ttGeneric.SetToolTip(imgRecordings, "You have Recordings.  Click to open Recording Manager.")
        imgRecordings.Visible = False
        ' 
        ' imgUpdate
        ' 
        imgUpdate.BackColor = Color.FromArgb(CByte(192), CByte(196), CByte(204))
        imgUpdate.Dock = DockStyle.Fill
        imgUpdate.Image = My.Resources.Resources.download
        imgUpdate.Location = New Point(155, 3)
        imgUpdate.Name = "imgUpdate"
        imgUpdate.PixelOffsetType = Drawing2D.PixelOffsetMode.HighQuality
        imgUpdate.Size = New Size(32, 32)
        imgUpdate.SizeMode = PictureBoxSizeMode.AutoSize
        imgUpdate.SmoothingType = Drawing2D.SmoothingMode.HighQuality
        imgUpdate.TabIndex = 4
        imgUpdate.TabStop = False
        imgUpdate.TextRenderingType = Drawing.Text.TextRenderingHint.ClearTypeGridFit
        ttGeneric.SetToolTip(imgUpdate, "There is a new version available, click to download")
        imgUpdate.Visible = False
        ' 
        ' imgCastable
        ' 
        imgCastable.BackColor = Color.FromArgb(CByte(192), CByte(196), CByte(204))
        imgCastable.Dock = DockStyle.Fill
        imgCastable.Image = My.Resources.Resources.cast
        imgCastable.Location = New Point(3, 41)
        imgCastable.Name = "imgCastable"
        imgCastable.PixelOffsetType = Drawing2D.PixelOffsetMode.HighQuality
        imgCastable.Size = New Size(32, 32)
        imgCastable.SizeMode = PictureBoxSizeMode.AutoSize
        imgCastable.SmoothingType = Drawing2D.SmoothingMode.HighQuality
        imgCastable.TabIndex = 5
        imgCastable.TabStop = False
        imgCastable.TextRenderingType = Drawing.Text.TextRenderingHint.ClearTypeGridFit
        imgCastable.Visible = False
        ' 
        ' imgPlaylist
        ' 
        imgPlaylist.BackColor = Color.FromArgb(CByte(192), CByte(196), CByte(204))
        imgPlaylist.Dock = DockStyle.Fill
        imgPlaylist.Image = CType(resources.GetObject("imgPlaylist.Image"), Image)
        imgPlaylist.Location = New Point(41, 41)
        imgPlaylist.Name = "imgPlaylist"
        imgPlaylist.PixelOffsetType = Drawing2D.PixelOffsetMode.HighQuality
        imgPlaylist.Size = New Size(32, 32)
        imgPlaylist.SizeMode = PictureBoxSizeMode.AutoSize
        imgPlaylist.SmoothingType = Drawing2D.SmoothingMode.HighQuality
        imgPlaylist.TabIndex = 7
        imgPlaylist.TabStop = False
        imgPlaylist.TextRenderingType = Drawing.Text.TextRenderingHint.ClearTypeGridFit
        ttGeneric.SetToolTip(imgPlaylist, "You have Playlist entries. Click to open.")
        imgPlaylist.Visible = False
        ' 
        ' bdgAlerts
        ' 
        bdgAlerts.BGColorA = Color.DodgerBlue
        bdgAlerts.BGColorB = Color.FromArgb(CByte(128), CByte(128), CByte(255))
        bdgAlerts.BorderColor = Color.White
        bdgAlerts.Font = New Font("Segoe UI", 8F, FontStyle.Bold, GraphicsUnit.Point)
        bdgAlerts.ForeColor = Color.FromArgb(CByte(255), CByte(255), CByte(253))
        bdgAlerts.Location = New Point(79, 41)
        bdgAlerts.Maximum = 9
        bdgAlerts.Name = "bdgAlerts"
        bdgAlerts.Size = New Size(32, 32)
        bdgAlerts.TabIndex = 6
        ttGeneric.SetToolTip(bdgAlerts, "You have unread Alerts.  Click to open.")
        bdgAlerts.Value = 0
        bdgAlerts.Visible = False
        ' 
        ' DungeonLabel1
        ' 
        DungeonLabel1.Anchor = AnchorStyles.None
        DungeonLabel1.AutoSize = True
        DungeonLabel1.BackColor = Color.Transparent
        DungeonLabel1.Font = New Font("Segoe UI", 18F, FontStyle.Bold, GraphicsUnit.Point)
        DungeonLabel1.ForeColor = Color.FromArgb(CByte(76), CByte(76), CByte(77))
        DungeonLabel1.Location = New Point(35, 10)
        DungeonLabel1.Name = "DungeonLabel1"
        DungeonLabel1.Size = New Size(125, 32)
        DungeonLabel1.TabIndex = 6
        DungeonLabel1.Text = "User Area"
        ' 
        ' DungeonLabel3
        ' 
        DungeonLabel3.AutoSize = True
        DungeonLabel3.BackColor = Color.Transparent
        DungeonLabel3.Font = New Font("Segoe UI", 9.75F, FontStyle.Regular, GraphicsUnit.Point)
        DungeonLabel3.ForeColor = Color.FromArgb(CByte(76), CByte(76), CByte(77))
        DungeonLabel3.Location = New Point(3, 102)
        DungeonLabel3.Name = "DungeonLabel3"
        DungeonLabel3.Size = New Size(108, 17)
        DungeonLabel3.TabIndex = 4
        DungeonLabel3.Text = "Channel File Date"
        ' 
        ' tbLastRefresh
        ' 
        tbLastRefresh.BackColor = Color.Transparent
        tbLastRefresh.BorderColor = Color.FromArgb(CByte(180), CByte(180), CByte(180))
        tbLastRefresh.EdgeColor = Color.White
        tbLastRefresh.Enabled = False
        tbLastRefresh.Font = New Font("Segoe UI", 9.75F, FontStyle.Regular, GraphicsUnit.Point)
        tbLastRefresh.ForeColor = Color.DimGray
        tbLastRefresh.Location = New Point(117, 105)
        tbLastRefresh.MaxLength = 32767
        tbLastRefresh.Multiline = False
        tbLastRefresh.Name = "tbLastRefresh"
        tbLastRefresh.ReadOnly = True
        tbLastRefresh.Size = New Size(136, 28)
        tbLastRefresh.TabIndex = 5
        tbLastRefresh.TabStop = False
        tbLastRefresh.TextAlignment = HorizontalAlignment.Left
        tbLastRefresh.UseSystemPasswordChar = False
        ' 
        ' TableLayoutPanel1
        ' 
        TableLayoutPanel1.ColumnCount = 1
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle())
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 20F))
        TableLayoutPanel1.Controls.Add(LostPanel1, 0, 0)
        TableLayoutPanel1.Location = New Point(860, 509)
        TableLayoutPanel1.Name = "TableLayoutPanel1"
        TableLayoutPanel1.RowCount = 1
        TableLayoutPanel1.RowStyles.Add(New RowStyle())
        TableLayoutPanel1.Size = New Size(722, 61)
        TableLayoutPanel1.TabIndex = 9
        ' 
        ' LostPanel1
        ' 
        LostPanel1.BackColor = SystemColors.GradientActiveCaption
        LostPanel1.Controls.Add(spnConnectingSpinner)
        LostPanel1.Controls.Add(lblConnecting)
        LostPanel1.Dock = DockStyle.Fill
        LostPanel1.Font = New Font("Segoe UI", 12F, FontStyle.Regular, GraphicsUnit.Point)
        LostPanel1.ForeColor = Color.White
        LostPanel1.Location = New Point(3, 3)
        LostPanel1.Name = "LostPanel1"
        LostPanel1.Padding = New Padding(5)
        LostPanel1.ShowText = True
        LostPanel1.Size = New Size(719, 58)
        LostPanel1.TabIndex = 0
        ' 
        ' spnConnectingSpinner
        ' 
        spnConnectingSpinner.ForeColor = SystemColors.GradientInactiveCaption
        spnConnectingSpinner.Location = New Point(207, 0)
        spnConnectingSpinner.Maximum = 100
        spnConnectingSpinner.Name = "spnConnectingSpinner"
        spnConnectingSpinner.Size = New Size(72, 55)
        spnConnectingSpinner.Speed = 2F
        spnConnectingSpinner.Spinning = False
        spnConnectingSpinner.Style = ReaLTaiizor.Enum.Poison.ColorStyle.Green
        spnConnectingSpinner.TabIndex = 0
        spnConnectingSpinner.TabStop = False
        spnConnectingSpinner.UseCustomBackColor = True
        spnConnectingSpinner.UseCustomForeColor = True
        spnConnectingSpinner.UseSelectable = True
        spnConnectingSpinner.UseStyleColors = True
        spnConnectingSpinner.Value = 40
        spnConnectingSpinner.Visible = False
        ' 
        ' lblConnecting
        ' 
        lblConnecting.AutoSize = True
        lblConnecting.BackColor = Color.Transparent
        lblConnecting.Font = New Font("Segoe UI", 18F, FontStyle.Bold, GraphicsUnit.Point)
        lblConnecting.ForeColor = Color.FromArgb(CByte(76), CByte(76), CByte(77))
        lblConnecting.Location = New Point(315, 10)
        lblConnecting.Name = "lblConnecting"
        lblConnecting.Size = New Size(192, 32)
        lblConnecting.TabIndex = 1
        lblConnecting.Text = "CONNECTING..."
        lblConnecting.Visible = False
        ' 
        ' DungeonLabel4
        ' 
        DungeonLabel4.AutoSize = True
        DungeonLabel4.BackColor = Color.Transparent
        DungeonLabel4.Font = New Font("Segoe UI", 12F, FontStyle.Bold, GraphicsUnit.Point)
        DungeonLabel4.ForeColor = Color.FromArgb(CByte(76), CByte(76), CByte(77))
        DungeonLabel4.Location = New Point(3, 0)
        DungeonLabel4.Name = "DungeonLabel4"
        DungeonLabel4.Size = New Size(177, 21)
        DungeonLabel4.TabIndex = 7
        DungeonLabel4.Text = "Stream / Channel Info"
        ' 
        ' TableLayoutPanel2
        ' 
        TableLayoutPanel2.ColumnCount = 4
        TableLayoutPanel2.ColumnStyles.Add(New ColumnStyle())
        TableLayoutPanel2.ColumnStyles.Add(New ColumnStyle())
        TableLayoutPanel2.ColumnStyles.Add(New ColumnStyle())
        TableLayoutPanel2.ColumnStyles.Add(New ColumnStyle())
        TableLayoutPanel2.Controls.Add(DungeonLabel7, 0, 2)
        TableLayoutPanel2.Controls.Add(tbNowPlaying, 1, 0)
        TableLayoutPanel2.Controls.Add(DungeonLabel5, 0, 0)
        TableLayoutPanel2.Controls.Add(DungeonLabel8, 2, 0)
        TableLayoutPanel2.Controls.Add(DungeonLabel3, 0, 3)
        TableLayoutPanel2.Controls.Add(DungeonLabel10, 2, 2)
        TableLayoutPanel2.Controls.Add(imgChannelIcon, 3, 3)
        TableLayoutPanel2.Controls.Add(DungeonLabel9, 2, 1)
        TableLayoutPanel2.Controls.Add(tbFPS, 3, 1)
        TableLayoutPanel2.Controls.Add(tbInputBitrate, 3, 2)
        TableLayoutPanel2.Controls.Add(DungeonLabel6, 0, 1)
        TableLayoutPanel2.Controls.Add(tbEPGNow, 1, 1)
        TableLayoutPanel2.Controls.Add(tbLastRefresh, 1, 3)
        TableLayoutPanel2.Controls.Add(tbEPGNext, 1, 2)
        TableLayoutPanel2.Controls.Add(tbResolution, 3, 0)
        TableLayoutPanel2.Location = New Point(3, 24)
        TableLayoutPanel2.Name = "TableLayoutPanel2"
        TableLayoutPanel2.RowCount = 4
        TableLayoutPanel2.RowStyles.Add(New RowStyle())
        TableLayoutPanel2.RowStyles.Add(New RowStyle())
        TableLayoutPanel2.RowStyles.Add(New RowStyle())
        TableLayoutPanel2.RowStyles.Add(New RowStyle())
        TableLayoutPanel2.Size = New Size(650, 217)
        TableLayoutPanel2.TabIndex = 0
        ' 
        ' DungeonLabel7
        ' 
        DungeonLabel7.AutoSize = True
        DungeonLabel7.BackColor = Color.Transparent
        DungeonLabel7.Font = New Font("Segoe UI", 9.75F, FontStyle.Regular, GraphicsUnit.Point)
        DungeonLabel7.ForeColor = Color.FromArgb(CByte(76), CByte(76), CByte(77))
        DungeonLabel7.Location = New Point(3, 68)
        DungeonLabel7.Name = "DungeonLabel7"
        DungeonLabel7.Size = New Size(35, 17)
        DungeonLabel7.TabIndex = 9
        DungeonLabel7.Text = "Next"
        ' 
        ' tbNowPlaying
        ' 
        tbNowPlaying.BackColor = Color.Transparent
        tbNowPlaying.BorderColor = Color.FromArgb(CByte(180), CByte(180), CByte(180))
        tbNowPlaying.EdgeColor = Color.White
        tbNowPlaying.Enabled = False
        tbNowPlaying.Font = New Font("Segoe UI", 9.75F, FontStyle.Regular, GraphicsUnit.Point)
        tbNowPlaying.ForeColor = Color.DimGray
        tbNowPlaying.Location = New Point(117, 3)
        tbNowPlaying.MaxLength = 32767
        tbNowPlaying.Multiline = False
        tbNowPlaying.Name = "tbNowPlaying"
        tbNowPlaying.ReadOnly = True
        tbNowPlaying.Size = New Size(248, 28)
        tbNowPlaying.TabIndex = 6
        tbNowPlaying.TabStop = False
        tbNowPlaying.TextAlignment = HorizontalAlignment.Left
        tbNowPlaying.UseSystemPasswordChar = False
        ' 
        ' DungeonLabel5
        ' 
        DungeonLabel5.AutoSize = True
        DungeonLabel5.BackColor = Color.Transparent
        DungeonLabel5.Font = New Font("Segoe UI", 9.75F, FontStyle.Regular, GraphicsUnit.Point)
        DungeonLabel5.ForeColor = Color.FromArgb(CByte(76), CByte(76), CByte(77))
        DungeonLabel5.Location = New Point(3, 0)
        DungeonLabel5.Name = "DungeonLabel5"
        DungeonLabel5.Size = New Size(49, 17)
        DungeonLabel5.TabIndex = 1
        DungeonLabel5.Text = "Playing"
        ' 
        ' DungeonLabel8
        ' 
        DungeonLabel8.AutoSize = True
        DungeonLabel8.BackColor = Color.Transparent
        DungeonLabel8.Font = New Font("Segoe UI", 9.75F, FontStyle.Regular, GraphicsUnit.Point)
        DungeonLabel8.ForeColor = Color.FromArgb(CByte(76), CByte(76), CByte(77))
        DungeonLabel8.Location = New Point(371, 0)
        DungeonLabel8.Name = "DungeonLabel8"
        DungeonLabel8.Size = New Size(69, 17)
        DungeonLabel8.TabIndex = 12
        DungeonLabel8.Text = "Resolution"
        ' 
        ' DungeonLabel10
        ' 
        DungeonLabel10.AutoSize = True
        DungeonLabel10.BackColor = Color.Transparent
        DungeonLabel10.Font = New Font("Segoe UI", 9.75F, FontStyle.Regular, GraphicsUnit.Point)
        DungeonLabel10.ForeColor = Color.FromArgb(CByte(76), CByte(76), CByte(77))
        DungeonLabel10.Location = New Point(371, 68)
        DungeonLabel10.Name = "DungeonLabel10"
        DungeonLabel10.Size = New Size(81, 17)
        DungeonLabel10.TabIndex = 16
        DungeonLabel10.Text = "Downstream"
        ' 
        ' imgChannelIcon
        ' 
        imgChannelIcon.BackColor = Color.FromArgb(CByte(192), CByte(196), CByte(204))
        imgChannelIcon.Location = New Point(458, 105)
        imgChannelIcon.Name = "imgChannelIcon"
        imgChannelIcon.PixelOffsetType = Drawing2D.PixelOffsetMode.HighQuality
        imgChannelIcon.Size = New Size(186, 112)
        imgChannelIcon.SizeMode = PictureBoxSizeMode.StretchImage
        imgChannelIcon.SmoothingType = Drawing2D.SmoothingMode.HighQuality
        imgChannelIcon.TabIndex = 8
        imgChannelIcon.TabStop = False
        imgChannelIcon.TextRenderingType = Drawing.Text.TextRenderingHint.ClearTypeGridFit
        imgChannelIcon.Visible = False
        ' 
        ' DungeonLabel9
        ' 
        DungeonLabel9.AutoSize = True
        DungeonLabel9.BackColor = Color.Transparent
        DungeonLabel9.Font = New Font("Segoe UI", 9.75F, FontStyle.Regular, GraphicsUnit.Point)
        DungeonLabel9.ForeColor = Color.FromArgb(CByte(76), CByte(76), CByte(77))
        DungeonLabel9.Location = New Point(371, 34)
        DungeonLabel9.Name = "DungeonLabel9"
        DungeonLabel9.Size = New Size(28, 17)
        DungeonLabel9.TabIndex = 14
        DungeonLabel9.Text = "FPS"
        ' 
        ' tbFPS
        ' 
        tbFPS.BackColor = Color.Transparent
        tbFPS.BorderColor = Color.FromArgb(CByte(180), CByte(180), CByte(180))
        tbFPS.EdgeColor = Color.White
        tbFPS.Enabled = False
        tbFPS.Font = New Font("Segoe UI", 9.75F, FontStyle.Regular, GraphicsUnit.Point)
        tbFPS.ForeColor = Color.DimGray
        tbFPS.Location = New Point(458, 37)
        tbFPS.MaxLength = 5
        tbFPS.Multiline = False
        tbFPS.Name = "tbFPS"
        tbFPS.ReadOnly = True
        tbFPS.Size = New Size(79, 28)
        tbFPS.TabIndex = 15
        tbFPS.TabStop = False
        tbFPS.TextAlignment = HorizontalAlignment.Left
        tbFPS.UseSystemPasswordChar = False
        ' 
        ' tbInputBitrate
        ' 
        tbInputBitrate.BackColor = Color.Transparent
        tbInputBitrate.BorderColor = Color.FromArgb(CByte(180), CByte(180), CByte(180))
        tbInputBitrate.EdgeColor = Color.White
        tbInputBitrate.Enabled = False
        tbInputBitrate.Font = New Font("Segoe UI", 9.75F, FontStyle.Regular, GraphicsUnit.Point)
        tbInputBitrate.ForeColor = Color.DimGray
        tbInputBitrate.Location = New Point(458, 71)
        tbInputBitrate.MaxLength = 32767
        tbInputBitrate.Multiline = False
        tbInputBitrate.Name = "tbInputBitrate"
        tbInputBitrate.ReadOnly = True
        tbInputBitrate.Size = New Size(59, 28)
        tbInputBitrate.TabIndex = 17
        tbInputBitrate.TabStop = False
        tbInputBitrate.TextAlignment = HorizontalAlignment.Left
        tbInputBitrate.UseSystemPasswordChar = False
        ' 
        ' DungeonLabel6
        ' 
        DungeonLabel6.AutoSize = True
        DungeonLabel6.BackColor = Color.Transparent
        DungeonLabel6.Font = New Font("Segoe UI", 9.75F, FontStyle.Regular, GraphicsUnit.Point)
        DungeonLabel6.ForeColor = Color.FromArgb(CByte(76), CByte(76), CByte(77))
        DungeonLabel6.Location = New Point(3, 34)
        DungeonLabel6.Name = "DungeonLabel6"
        DungeonLabel6.Size = New Size(35, 17)
        DungeonLabel6.TabIndex = 7
        DungeonLabel6.Text = "Now"
        ' 
        ' tbEPGNow
        ' 
        tbEPGNow.BackColor = Color.Transparent
        tbEPGNow.BorderColor = Color.FromArgb(CByte(180), CByte(180), CByte(180))
        tbEPGNow.EdgeColor = Color.White
        tbEPGNow.Enabled = False
        tbEPGNow.Font = New Font("Segoe UI", 9.75F, FontStyle.Regular, GraphicsUnit.Point)
        tbEPGNow.ForeColor = Color.DimGray
        tbEPGNow.Location = New Point(117, 37)
        tbEPGNow.MaxLength = 32767
        tbEPGNow.Multiline = False
        tbEPGNow.Name = "tbEPGNow"
        tbEPGNow.ReadOnly = True
        tbEPGNow.Size = New Size(248, 28)
        tbEPGNow.TabIndex = 10
        tbEPGNow.TabStop = False
        tbEPGNow.TextAlignment = HorizontalAlignment.Left
        tbEPGNow.UseSystemPasswordChar = False
        ' 
        ' tbEPGNext
        ' 
        tbEPGNext.BackColor = Color.Transparent
        tbEPGNext.BorderColor = Color.FromArgb(CByte(180), CByte(180), CByte(180))
        tbEPGNext.EdgeColor = Color.White
        tbEPGNext.Enabled = False
        tbEPGNext.Font = New Font("Segoe UI", 9.75F, FontStyle.Regular, GraphicsUnit.Point)
        tbEPGNext.ForeColor = Color.DimGray
        tbEPGNext.Location = New Point(117, 71)
        tbEPGNext.MaxLength = 32767
        tbEPGNext.Multiline = False
        tbEPGNext.Name = "tbEPGNext"
        tbEPGNext.ReadOnly = True
        tbEPGNext.Size = New Size(248, 28)
        tbEPGNext.TabIndex = 11
        tbEPGNext.TabStop = False
        tbEPGNext.TextAlignment = HorizontalAlignment.Left
        tbEPGNext.UseSystemPasswordChar = False
        ' 
        ' tbResolution
        ' 
        tbResolution.BackColor = Color.Transparent
        tbResolution.BorderColor = Color.FromArgb(CByte(180), CByte(180), CByte(180))
        tbResolution.EdgeColor = Color.White
        tbResolution.Enabled = False
        tbResolution.Font = New Font("Segoe UI", 9.75F, FontStyle.Regular, GraphicsUnit.Point)
        tbResolution.ForeColor = Color.DimGray
        tbResolution.Location = New Point(458, 3)
        tbResolution.MaxLength = 32767
        tbResolution.Multiline = False
        tbResolution.Name = "tbResolution"
        tbResolution.ReadOnly = True
        tbResolution.Size = New Size(103, 28)
        tbResolution.TabIndex = 13
        tbResolution.TabStop = False
        tbResolution.TextAlignment = HorizontalAlignment.Left
        tbResolution.UseSystemPasswordChar = False
        ' 
        ' pnlTableLayout
        ' 
        pnlTableLayout.ColumnCount = 1
        pnlTableLayout.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100F))
        pnlTableLayout.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 20F))
        pnlTableLayout.Controls.Add(VideoView, 0, 0)
        pnlTableLayout.Controls.Add(pnlControls, 0, 1)
        pnlTableLayout.Location = New Point(860, 12)
        pnlTableLayout.Name = "pnlTableLayout"
        pnlTableLayout.RowCount = 2
        pnlTableLayout.RowStyles.Add(New RowStyle(SizeType.Percent, 83.23232F))
        pnlTableLayout.RowStyles.Add(New RowStyle(SizeType.Percent, 16.767677F))
        pnlTableLayout.Size = New Size(725, 495)
        pnlTableLayout.TabIndex = 2
        ' 
        ' VideoView
        ' 
        VideoView.BackColor = Color.Black
        VideoView.Dock = DockStyle.Fill
        VideoView.Location = New Point(3, 3)
        VideoView.MediaPlayer = Nothing
        VideoView.Name = "VideoView"
        VideoView.Size = New Size(719, 406)
        VideoView.TabIndex = 0
        ' 
        ' pnlControls
        ' 
        pnlControls.BackColor = SystemColors.GradientActiveCaption
        pnlControls.BorderColor = SystemColors.GradientInactiveCaption
        pnlControls.Controls.Add(btnCast)
        pnlControls.Controls.Add(btnBookmark)
        pnlControls.Controls.Add(lblAspectRatioType)
        pnlControls.Controls.Add(lblTotalTime)
        pnlControls.Controls.Add(pbrVideoSeek)
        pnlControls.Controls.Add(lblCurrentTime)
        pnlControls.Controls.Add(lblVolume)
        pnlControls.Controls.Add(trkVolume)
        pnlControls.Controls.Add(btnRecording)
        pnlControls.Controls.Add(btnToggleMute)
        pnlControls.Controls.Add(btnMediaSettings)
        pnlControls.Controls.Add(btnPopOut)
        pnlControls.Controls.Add(btnFullScreen)
        pnlControls.Controls.Add(btnFastForward)
        pnlControls.Controls.Add(btnRewind)
        pnlControls.Controls.Add(btnStop)
        pnlControls.Controls.Add(btnPlayPause)
        pnlControls.Font = New Font("Segoe UI", 12F, FontStyle.Regular, GraphicsUnit.Point)
        pnlControls.ForeColor = Color.White
        pnlControls.Location = New Point(3, 415)
        pnlControls.Name = "pnlControls"
        pnlControls.Padding = New Padding(5)
        pnlControls.ShowText = True
        pnlControls.Size = New Size(719, 77)
        pnlControls.TabIndex = 3
        ' 
        ' btnCast
        ' 
        btnCast.Image = My.Resources.Resources.cast
        btnCast.Location = New Point(347, 3)
        btnCast.Name = "btnCast"
        btnCast.Size = New Size(32, 32)
        btnCast.SizeMode = PictureBoxSizeMode.AutoSize
        btnCast.TabIndex = 17
        btnCast.TabStop = False
        ttGeneric.SetToolTip(btnCast, "Toggle Casting")
        btnCast.Visible = False
        ' 
        ' btnBookmark
        ' 
        btnBookmark.Image = My.Resources.Resources.bookmarksmall
        btnBookmark.Location = New Point(309, 3)
        btnBookmark.Name = "btnBookmark"
        btnBookmark.Size = New Size(32, 32)
        btnBookmark.SizeMode = PictureBoxSizeMode.AutoSize
        btnBookmark.TabIndex = 16
        btnBookmark.TabStop = False
        ttGeneric.SetToolTip(btnBookmark, "Bookmark this position")
        btnBookmark.Visible = False
        ' 
        ' lblAspectRatioType
        ' 
        lblAspectRatioType.AutoSize = True
        lblAspectRatioType.BackColor = Color.Transparent
        lblAspectRatioType.Font = New Font("Segoe UI", 9.75F, FontStyle.Regular, GraphicsUnit.Point)
        lblAspectRatioType.ForeColor = Color.FromArgb(CByte(76), CByte(76), CByte(77))
        lblAspectRatioType.Location = New Point(629, 46)
        lblAspectRatioType.Name = "lblAspectRatioType"
        lblAspectRatioType.Size = New Size(24, 17)
        lblAspectRatioType.TabIndex = 15
        lblAspectRatioType.Text = "AR"
        lblAspectRatioType.Visible = False
        ' 
        ' lblTotalTime
        ' 
        lblTotalTime.AutoSize = True
        lblTotalTime.BackColor = Color.Transparent
        lblTotalTime.Font = New Font("Segoe UI", 9.75F, FontStyle.Regular, GraphicsUnit.Point)
        lblTotalTime.ForeColor = Color.FromArgb(CByte(76), CByte(76), CByte(77))
        lblTotalTime.Location = New Point(547, 46)
        lblTotalTime.Name = "lblTotalTime"
        lblTotalTime.Size = New Size(56, 17)
        lblTotalTime.TabIndex = 14
        lblTotalTime.Text = "00:00:00"
        ' 
        ' pbrVideoSeek
        ' 
        pbrVideoSeek.BackColor = Color.Transparent
        pbrVideoSeek.BackColorA = Color.FromArgb(CByte(244), CByte(241), CByte(243))
        pbrVideoSeek.BackColorB = Color.FromArgb(CByte(244), CByte(241), CByte(243))
        pbrVideoSeek.BorderColor = Color.FromArgb(CByte(180), CByte(180), CByte(180))
        pbrVideoSeek.DrawHatch = True
        pbrVideoSeek.ForeColor = Color.DimGray
        pbrVideoSeek.Location = New Point(65, 44)
        pbrVideoSeek.Maximum = 100
        pbrVideoSeek.Minimum = 0
        pbrVideoSeek.MinimumSize = New Size(58, 20)
        pbrVideoSeek.Name = "pbrVideoSeek"
        pbrVideoSeek.ProgressColorA = Color.FromArgb(CByte(214), CByte(89), CByte(37))
        pbrVideoSeek.ProgressColorB = Color.FromArgb(CByte(223), CByte(118), CByte(75))
        pbrVideoSeek.ProgressHatchColor = Color.FromArgb(CByte(25), CByte(255), CByte(255), CByte(255))
        pbrVideoSeek.ShowPercentage = False
        pbrVideoSeek.Size = New Size(467, 20)
        pbrVideoSeek.TabIndex = 13
        pbrVideoSeek.TabStop = False
        ttGeneric.SetToolTip(pbrVideoSeek, "Seek to Position.")
        pbrVideoSeek.Value = 0
        pbrVideoSeek.ValueAlignment = ReaLTaiizor.Controls.DungeonProgressBar.Alignment.Right
        ' 
        ' lblCurrentTime
        ' 
        lblCurrentTime.AutoSize = True
        lblCurrentTime.BackColor = Color.Transparent
        lblCurrentTime.Font = New Font("Segoe UI", 9.75F, FontStyle.Regular, GraphicsUnit.Point)
        lblCurrentTime.ForeColor = Color.FromArgb(CByte(76), CByte(76), CByte(77))
        lblCurrentTime.Location = New Point(3, 47)
        lblCurrentTime.Name = "lblCurrentTime"
        lblCurrentTime.Size = New Size(56, 17)
        lblCurrentTime.TabIndex = 12
        lblCurrentTime.Text = "00:00:00"
        ' 
        ' lblVolume
        ' 
        lblVolume.AutoSize = True
        lblVolume.BackColor = Color.Transparent
        lblVolume.Font = New Font("Segoe UI", 11.25F, FontStyle.Regular, GraphicsUnit.Point)
        lblVolume.ForeColor = Color.FromArgb(CByte(76), CByte(76), CByte(77))
        lblVolume.Location = New Point(667, 2)
        lblVolume.Name = "lblVolume"
        lblVolume.Size = New Size(45, 20)
        lblVolume.TabIndex = 4
        lblVolume.Text = "100%"
        ' 
        ' trkVolume
        ' 
        trkVolume.JumpToMouse = False
        trkVolume.Location = New Point(436, 3)
        trkVolume.Maximum = 100
        trkVolume.Minimum = 0
        trkVolume.MinimumSize = New Size(47, 22)
        trkVolume.Name = "trkVolume"
        trkVolume.Size = New Size(217, 22)
        trkVolume.TabIndex = 6
        trkVolume.Text = "TrackBar1"
        ttGeneric.SetToolTip(trkVolume, "Volume")
        trkVolume.Value = 0
        trkVolume.ValueDivison = ReaLTaiizor.Controls.TrackBar.ValueDivisor.By1
        trkVolume.ValueToSet = 0F
        ' 
        ' btnRecording
        ' 
        btnRecording.Image = My.Resources.Resources.recording
        btnRecording.Location = New Point(271, 3)
        btnRecording.Name = "btnRecording"
        btnRecording.Size = New Size(32, 32)
        btnRecording.SizeMode = PictureBoxSizeMode.AutoSize
        btnRecording.TabIndex = 11
        btnRecording.TabStop = False
        ttGeneric.SetToolTip(btnRecording, "Record this Channel now")
        ' 
        ' btnToggleMute
        ' 
        btnToggleMute.Image = My.Resources.Resources.sound
        btnToggleMute.Location = New Point(398, 3)
        btnToggleMute.Name = "btnToggleMute"
        btnToggleMute.Size = New Size(32, 32)
        btnToggleMute.SizeMode = PictureBoxSizeMode.AutoSize
        btnToggleMute.TabIndex = 10
        btnToggleMute.TabStop = False
        ttGeneric.SetToolTip(btnToggleMute, "Toggle Mute")
        ' 
        ' btnMediaSettings
        ' 
        btnMediaSettings.Image = My.Resources.Resources.aspectratio
        btnMediaSettings.Location = New Point(233, 3)
        btnMediaSettings.Name = "btnMediaSettings"
        btnMediaSettings.Size = New Size(32, 32)
        btnMediaSettings.SizeMode = PictureBoxSizeMode.AutoSize
        btnMediaSettings.TabIndex = 9
        btnMediaSettings.TabStop = False
        ttGeneric.SetToolTip(btnMediaSettings, "Player Settings (Language, Subtitles, Aspect Ratio)")
        ' 
        ' btnPopOut
        ' 
        btnPopOut.Image = My.Resources.Resources.pop_out
        btnPopOut.Location = New Point(195, 3)
        btnPopOut.Name = "btnPopOut"
        btnPopOut.Size = New Size(32, 32)
        btnPopOut.SizeMode = PictureBoxSizeMode.AutoSize
        btnPopOut.TabIndex = 7
        btnPopOut.TabStop = False
        ttGeneric.SetToolTip(btnPopOut, "Pop-Out Screen")
        ' 
        ' btnFullScreen
        ' 
        btnFullScreen.Image = My.Resources.Resources.full_screen
        btnFullScreen.Location = New Point(157, 3)
        btnFullScreen.Name = "btnFullScreen"
        btnFullScreen.Size = New Size(32, 32)
        btnFullScreen.SizeMode = PictureBoxSizeMode.AutoSize
        btnFullScreen.TabIndex = 6
        btnFullScreen.TabStop = False
        ttGeneric.SetToolTip(btnFullScreen, "Toggle Full Screen")
        ' 
        ' btnFastForward
        ' 
        btnFastForward.Image = My.Resources.Resources.fast_forward
        btnFastForward.Location = New Point(119, 3)
        btnFastForward.Name = "btnFastForward"
        btnFastForward.Size = New Size(32, 32)
        btnFastForward.SizeMode = PictureBoxSizeMode.AutoSize
        btnFastForward.TabIndex = 5
        btnFastForward.TabStop = False
        ttGeneric.SetToolTip(btnFastForward, "Skip Forward 10 Seconds")
        ' 
        ' btnRewind
        ' 
        btnRewind.Image = My.Resources.Resources.rewind
        btnRewind.Location = New Point(81, 3)
        btnRewind.Name = "btnRewind"
        btnRewind.Size = New Size(32, 32)
        btnRewind.SizeMode = PictureBoxSizeMode.AutoSize
        btnRewind.TabIndex = 3
        btnRewind.TabStop = False
        ttGeneric.SetToolTip(btnRewind, "Skip Back 10 Seconds")
        ' 
        ' btnStop
        ' 
        btnStop.Image = My.Resources.Resources._stop
        btnStop.InitialImage = My.Resources.Resources._stop
        btnStop.Location = New Point(43, 3)
        btnStop.Name = "btnStop"
        btnStop.Size = New Size(32, 32)
        btnStop.SizeMode = PictureBoxSizeMode.AutoSize
        btnStop.TabIndex = 4
        btnStop.TabStop = False
        ttGeneric.SetToolTip(btnStop, "Stop Playing")
        ' 
        ' btnPlayPause
        ' 
        btnPlayPause.Image = My.Resources.Resources.play
        btnPlayPause.InitialImage = My.Resources.Resources.play
        btnPlayPause.Location = New Point(3, 3)
        btnPlayPause.Name = "btnPlayPause"
        btnPlayPause.Size = New Size(32, 32)
        btnPlayPause.SizeMode = PictureBoxSizeMode.AutoSize
        btnPlayPause.TabIndex = 3
        btnPlayPause.TabStop = False
        ttGeneric.SetToolTip(btnPlayPause, "Play / Pause")
        ' 
        ' niNotify
        ' 
        niNotify.BalloonTipIcon = ToolTipIcon.Info
        niNotify.Icon = CType(resources.GetObject("niNotify.Icon"), Icon)
        niNotify.Visible = True
        ' 
        ' FlowLayoutPanel2
        ' 
        FlowLayoutPanel2.BackColor = SystemColors.GradientActiveCaption
        FlowLayoutPanel2.Controls.Add(DungeonLabel4)
        FlowLayoutPanel2.Controls.Add(TableLayoutPanel2)
        FlowLayoutPanel2.Location = New Point(863, 577)
        FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        FlowLayoutPanel2.Size = New Size(719, 241)
        FlowLayoutPanel2.TabIndex = 10
        ' 
        ' btnLiveTV
        ' 
        btnLiveTV.Anchor = AnchorStyles.Left
        btnLiveTV.BackColor = SystemColors.ActiveCaption
        btnLiveTV.Image = My.Resources.Resources.tv_live
        btnLiveTV.Location = New Point(3, 3)
        btnLiveTV.Name = "btnLiveTV"
        btnLiveTV.PixelOffsetType = Drawing2D.PixelOffsetMode.HighQuality
        btnLiveTV.Size = New Size(64, 64)
        btnLiveTV.SizeMode = PictureBoxSizeMode.AutoSize
        btnLiveTV.SmoothingType = Drawing2D.SmoothingMode.HighQuality
        btnLiveTV.TabIndex = 13
        btnLiveTV.TabStop = False
        btnLiveTV.TextRenderingType = Drawing.Text.TextRenderingHint.ClearTypeGridFit
        ttGeneric.SetToolTip(btnLiveTV, "LIVE TV")
        ' 
        ' btnSeries
        ' 
        btnSeries.Image = My.Resources.Resources.tv_series
        btnSeries.Location = New Point(3, 73)
        btnSeries.Name = "btnSeries"
        btnSeries.Size = New Size(64, 64)
        btnSeries.SizeMode = PictureBoxSizeMode.AutoSize
        btnSeries.TabIndex = 13
        btnSeries.TabStop = False
        ttGeneric.SetToolTip(btnSeries, "VOD (Series)")
        ' 
        ' btnMovies
        ' 
        btnMovies.Image = My.Resources.Resources.movies
        btnMovies.Location = New Point(3, 143)
        btnMovies.Name = "btnMovies"
        btnMovies.Size = New Size(64, 64)
        btnMovies.SizeMode = PictureBoxSizeMode.AutoSize
        btnMovies.TabIndex = 14
        btnMovies.TabStop = False
        ttGeneric.SetToolTip(btnMovies, "VOD (Movies)")
        ' 
        ' btnEPG
        ' 
        btnEPG.Enabled = False
        btnEPG.Image = My.Resources.Resources.epg
        btnEPG.Location = New Point(3, 213)
        btnEPG.Name = "btnEPG"
        btnEPG.Size = New Size(64, 64)
        btnEPG.SizeMode = PictureBoxSizeMode.AutoSize
        btnEPG.TabIndex = 15
        btnEPG.TabStop = False
        ttGeneric.SetToolTip(btnEPG, "EPG")
        ' 
        ' btnSearch
        ' 
        btnSearch.Enabled = False
        btnSearch.Image = My.Resources.Resources.search
        btnSearch.Location = New Point(3, 283)
        btnSearch.Name = "btnSearch"
        btnSearch.Size = New Size(64, 64)
        btnSearch.SizeMode = PictureBoxSizeMode.AutoSize
        btnSearch.TabIndex = 16
        btnSearch.TabStop = False
        ttGeneric.SetToolTip(btnSearch, "Search")
        ' 
        ' btnChannelManager
        ' 
        btnChannelManager.Enabled = False
        btnChannelManager.Image = My.Resources.Resources.channel_manager
        btnChannelManager.Location = New Point(3, 353)
        btnChannelManager.Name = "btnChannelManager"
        btnChannelManager.Size = New Size(64, 64)
        btnChannelManager.SizeMode = PictureBoxSizeMode.AutoSize
        btnChannelManager.TabIndex = 17
        btnChannelManager.TabStop = False
        ttGeneric.SetToolTip(btnChannelManager, "Manage Favourites, Bookmarks etc")
        ' 
        ' flpMenu
        ' 
        flpMenu.BackColor = SystemColors.ButtonFace
        flpMenu.Controls.Add(btnLiveTV)
        flpMenu.Controls.Add(btnSeries)
        flpMenu.Controls.Add(btnMovies)
        flpMenu.Controls.Add(btnEPG)
        flpMenu.Controls.Add(btnSearch)
        flpMenu.Controls.Add(btnChannelManager)
        flpMenu.Controls.Add(btnRecordingManager)
        flpMenu.Controls.Add(SpaceSeparatorHorizontal1)
        flpMenu.Controls.Add(btnSettings)
        flpMenu.Controls.Add(btnHelp)
        flpMenu.Controls.Add(SpaceSeparatorHorizontal2)
        flpMenu.Controls.Add(btnRefresh)
        flpMenu.Controls.Add(btnExit)
        flpMenu.FlowDirection = FlowDirection.TopDown
        flpMenu.Location = New Point(2, 3)
        flpMenu.Name = "flpMenu"
        flpMenu.Size = New Size(69, 815)
        flpMenu.TabIndex = 13
        ' 
        ' btnRecordingManager
        ' 
        btnRecordingManager.Image = My.Resources.Resources.recording1
        btnRecordingManager.Location = New Point(3, 423)
        btnRecordingManager.Name = "btnRecordingManager"
        btnRecordingManager.Size = New Size(64, 64)
        btnRecordingManager.SizeMode = PictureBoxSizeMode.AutoSize
        btnRecordingManager.TabIndex = 18
        btnRecordingManager.TabStop = False
        ttGeneric.SetToolTip(btnRecordingManager, "Recording Manager")
        ' 
        ' SpaceSeparatorHorizontal1
        ' 
        SpaceSeparatorHorizontal1.Customization = "Kioq/yoqKv8jIyP/Kioq/w=="
        SpaceSeparatorHorizontal1.Font = New Font("Verdana", 8F, FontStyle.Regular, GraphicsUnit.Point)
        SpaceSeparatorHorizontal1.Image = Nothing
        SpaceSeparatorHorizontal1.Location = New Point(3, 493)
        SpaceSeparatorHorizontal1.Name = "SpaceSeparatorHorizontal1"
        SpaceSeparatorHorizontal1.NoRounding = False
        SpaceSeparatorHorizontal1.Size = New Size(61, 4)
        SpaceSeparatorHorizontal1.TabIndex = 13
        SpaceSeparatorHorizontal1.Text = "SpaceSeparatorHorizontal1"
        SpaceSeparatorHorizontal1.Transparent = False
        ' 
        ' btnSettings
        ' 
        btnSettings.Image = My.Resources.Resources.settings
        btnSettings.Location = New Point(3, 503)
        btnSettings.Name = "btnSettings"
        btnSettings.Size = New Size(64, 64)
        btnSettings.SizeMode = PictureBoxSizeMode.AutoSize
        btnSettings.TabIndex = 19
        btnSettings.TabStop = False
        ttGeneric.SetToolTip(btnSettings, "Settings")
        ' 
        ' btnHelp
        ' 
        btnHelp.Image = My.Resources.Resources.help
        btnHelp.Location = New Point(3, 573)
        btnHelp.Name = "btnHelp"
        btnHelp.Size = New Size(64, 64)
        btnHelp.SizeMode = PictureBoxSizeMode.AutoSize
        btnHelp.TabIndex = 20
        btnHelp.TabStop = False
        ttGeneric.SetToolTip(btnHelp, "Help and Support")
        ' 
        ' SpaceSeparatorHorizontal2
        ' 
        SpaceSeparatorHorizontal2.Customization = "Kioq/yoqKv8jIyP/Kioq/w=="
        SpaceSeparatorHorizontal2.Font = New Font("Verdana", 8F, FontStyle.Regular, GraphicsUnit.Point)
        SpaceSeparatorHorizontal2.Image = Nothing
        SpaceSeparatorHorizontal2.Location = New Point(3, 643)
        SpaceSeparatorHorizontal2.Name = "SpaceSeparatorHorizontal2"
        SpaceSeparatorHorizontal2.NoRounding = False
        SpaceSeparatorHorizontal2.Size = New Size(61, 4)
        SpaceSeparatorHorizontal2.TabIndex = 21
        SpaceSeparatorHorizontal2.Text = "SpaceSeparatorHorizontal2"
        SpaceSeparatorHorizontal2.Transparent = False
        ' 
        ' btnRefresh
        ' 
        btnRefresh.Image = My.Resources.Resources.refresh
        btnRefresh.Location = New Point(3, 653)
        btnRefresh.Name = "btnRefresh"
        btnRefresh.Size = New Size(64, 64)
        btnRefresh.SizeMode = PictureBoxSizeMode.AutoSize
        btnRefresh.TabIndex = 22
        btnRefresh.TabStop = False
        ttGeneric.SetToolTip(btnRefresh, "Refresh Channel Files")
        ' 
        ' btnExit
        ' 
        btnExit.Image = My.Resources.Resources._exit
        btnExit.Location = New Point(3, 723)
        btnExit.Name = "btnExit"
        btnExit.Size = New Size(64, 64)
        btnExit.SizeMode = PictureBoxSizeMode.AutoSize
        btnExit.TabIndex = 23
        btnExit.TabStop = False
        ttGeneric.SetToolTip(btnExit, "Exit")
        ' 
        ' ttGeneric
        ' 
        ttGeneric.IsBalloon = True
        ' 
        ' tmrRecordingTimer
        ' 
        tmrRecordingTimer.Enabled = True
        tmrRecordingTimer.Interval = 1000
        ' 
        ' tmrCastingTimer
        ' 
        tmrCastingTimer.Interval = 1000
        ' 
        ' tmrTaskTimer
        ' 
        tmrTaskTimer.Enabled = True
        tmrTaskTimer.Interval = 300000
        ' 
        ' tmrRecordingHeartbeat
        ' 
        tmrRecordingHeartbeat.Interval = 150000
        ' 
        ' tmrPrecordCheck
        ' 
        tmrPrecordCheck.Interval = 30000
        ' 
        ' mainForm
        ' 
        AutoScaleDimensions = New SizeF(96F, 96F)
        AutoScaleMode = AutoScaleMode.Dpi
        BackColor = SystemColors.ActiveCaption
        ClientSize = New Size(1589, 833)
        Controls.Add(flpMenu)
        Controls.Add(FlowLayoutPanel2)
        Controls.Add(TableLayoutPanel1)
        Controls.Add(pnlListViews)
        Controls.Add(pnlTableLayout)
        FormBorderStyle = FormBorderStyle.FixedDialog
        Icon = CType(resources.GetObject("$this.Icon"), Icon)
        KeyPreview = True
        MaximizeBox = False
        MaximumSize = New Size(1605, 872)
        Name = "mainForm"
        SizeGripStyle = SizeGripStyle.Hide
        StartPosition = FormStartPosition.CenterScreen
        pnlListViews.ResumeLayout(False)
        pnlListViews.PerformLayout()
        TableLayoutPanel4.ResumeLayout(False)
        TableLayoutPanel4.PerformLayout()
        cmsRightClick.ResumeLayout(False)
        pnlUserArea.ResumeLayout(False)
        pnlUserArea.PerformLayout()
        FlowLayoutPanel1.ResumeLayout(False)
        FlowLayoutPanel1.PerformLayout()
        FlowLayoutPanel5.ResumeLayout(False)
        FlowLayoutPanel5.PerformLayout()
        FlowLayoutPanel4.ResumeLayout(False)
        FlowLayoutPanel4.PerformLayout()
        FlowLayoutPanel3.ResumeLayout(False)
        FlowLayoutPanel3.PerformLayout()
        flpNotificationIcons.ResumeLayout(False)
        flpNotificationIcons.PerformLayout()
        CType(imgHidden, ComponentModel.ISupportInitialize).EndInit()
        CType(imgLocked, ComponentModel.ISupportInitialize).EndInit()
        CType(imgBookmark, ComponentModel.ISupportInitialize).EndInit()
        CType(imgRecordings, ComponentModel.ISupportInitialize).EndInit()
        CType(imgUpdate, ComponentModel.ISupportInitialize).EndInit()
        CType(imgCastable, ComponentModel.ISupportInitialize).EndInit()
        CType(imgPlaylist, ComponentModel.ISupportInitialize).EndInit()
        TableLayoutPanel1.ResumeLayout(False)
        LostPanel1.ResumeLayout(False)
        LostPanel1.PerformLayout()
        TableLayoutPanel2.ResumeLayout(False)
        TableLayoutPanel2.PerformLayout()
        CType(imgChannelIcon, ComponentModel.ISupportInitialize).EndInit()
        pnlTableLayout.ResumeLayout(False)
        CType(VideoView, ComponentModel.ISupportInitialize).EndInit()
        pnlControls.ResumeLayout(False)
        pnlControls.PerformLayout()
        CType(btnCast, ComponentModel.ISupportInitialize).EndInit()
        CType(btnBookmark, ComponentModel.ISupportInitialize).EndInit()
        CType(btnRecording, ComponentModel.ISupportInitialize).EndInit()
        CType(btnToggleMute, ComponentModel.ISupportInitialize).EndInit()
        CType(btnMediaSettings, ComponentModel.ISupportInitialize).EndInit()
        CType(btnPopOut, ComponentModel.ISupportInitialize).EndInit()
        CType(btnFullScreen, ComponentModel.ISupportInitialize).EndInit()
        CType(btnFastForward, ComponentModel.ISupportInitialize).EndInit()
        CType(btnRewind, ComponentModel.ISupportInitialize).EndInit()
        CType(btnStop, ComponentModel.ISupportInitialize).EndInit()
        CType(btnPlayPause, ComponentModel.ISupportInitialize).EndInit()
        FlowLayoutPanel2.ResumeLayout(False)
        FlowLayoutPanel2.PerformLayout()
        CType(btnLiveTV, ComponentModel.ISupportInitialize).EndInit()
        CType(btnSeries, ComponentModel.ISupportInitialize).EndInit()
        CType(btnMovies, ComponentModel.ISupportInitialize).EndInit()
        CType(btnEPG, ComponentModel.ISupportInitialize).EndInit()
        CType(btnSearch, ComponentModel.ISupportInitialize).EndInit()
        CType(btnChannelManager, ComponentModel.ISupportInitialize).EndInit()
        flpMenu.ResumeLayout(False)
        flpMenu.PerformLayout()
        CType(btnRecordingManager, ComponentModel.ISupportInitialize).EndInit()
        CType(btnSettings, ComponentModel.ISupportInitialize).EndInit()
        CType(btnHelp, ComponentModel.ISupportInitialize).EndInit()
        CType(btnRefresh, ComponentModel.ISupportInitialize).EndInit()
        CType(btnExit, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub

End Class
