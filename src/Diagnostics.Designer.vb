<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Diagnostics
    Inherits Form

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
        Dim DataGridViewCellStyle1 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Diagnostics))
        tlpMain = New TableLayoutPanel()
        flpMainTopDown = New FlowLayoutPanel()
        TableLayoutPanel1 = New TableLayoutPanel()
        LostBorderPanel1 = New ReaLTaiizor.Controls.LostBorderPanel()
        pnlRtb = New ReaLTaiizor.Controls.LostBorderPanel()
        rtbDiag = New ReaLTaiizor.Controls.DungeonRichTextBox()
        FlowLayoutPanel1 = New FlowLayoutPanel()
        btnSendDiagnostics = New ReaLTaiizor.Controls.HopeRoundButton()
        btnPing = New ReaLTaiizor.Controls.HopeRoundButton()
        btnClose = New ReaLTaiizor.Controls.HopeRoundButton()
        flpZipfile = New FlowLayoutPanel()
        DungeonLabel5 = New ReaLTaiizor.Controls.DungeonLabel()
        pbrSendingDiagnostics = New ReaLTaiizor.Controls.DungeonProgressBar()
        TableLayoutPanel2 = New TableLayoutPanel()
        imgConnectGalvitec = New ReaLTaiizor.Controls.HopePictureBox()
        DungeonLabel2 = New ReaLTaiizor.Controls.DungeonLabel()
        DungeonLabel3 = New ReaLTaiizor.Controls.DungeonLabel()
        DungeonLabel4 = New ReaLTaiizor.Controls.DungeonLabel()
        imgConnectAlpha = New ReaLTaiizor.Controls.HopePictureBox()
        DungeonLabel1 = New ReaLTaiizor.Controls.DungeonLabel()
        dgvChannelFiles = New ReaLTaiizor.Controls.PoisonDataGridView()
        ChannelFile = New DataGridViewTextBoxColumn()
        FileSize = New DataGridViewTextBoxColumn()
        FileDate = New DataGridViewTextBoxColumn()
        tlpMain.SuspendLayout()
        flpMainTopDown.SuspendLayout()
        TableLayoutPanel1.SuspendLayout()
        LostBorderPanel1.SuspendLayout()
        pnlRtb.SuspendLayout()
        FlowLayoutPanel1.SuspendLayout()
        flpZipfile.SuspendLayout()
        TableLayoutPanel2.SuspendLayout()
        CType(imgConnectGalvitec, ComponentModel.ISupportInitialize).BeginInit()
        CType(imgConnectAlpha, ComponentModel.ISupportInitialize).BeginInit()
        CType(dgvChannelFiles, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' tlpMain
        ' 
        tlpMain.ColumnCount = 3
        tlpMain.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 20F))
        tlpMain.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100F))
        tlpMain.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 20F))
        tlpMain.Controls.Add(flpMainTopDown, 1, 1)
        tlpMain.Dock = DockStyle.Fill
        tlpMain.Location = New Point(0, 0)
        tlpMain.Name = "tlpMain"
        tlpMain.RowCount = 3
        tlpMain.RowStyles.Add(New RowStyle(SizeType.Absolute, 20F))
        tlpMain.RowStyles.Add(New RowStyle(SizeType.Percent, 100F))
        tlpMain.RowStyles.Add(New RowStyle(SizeType.Absolute, 20F))
        tlpMain.Size = New Size(897, 489)
        tlpMain.TabIndex = 0
        ' 
        ' flpMainTopDown
        ' 
        flpMainTopDown.Controls.Add(TableLayoutPanel1)
        flpMainTopDown.Dock = DockStyle.Fill
        flpMainTopDown.FlowDirection = FlowDirection.TopDown
        flpMainTopDown.Location = New Point(23, 23)
        flpMainTopDown.Name = "flpMainTopDown"
        flpMainTopDown.Size = New Size(851, 443)
        flpMainTopDown.TabIndex = 0
        ' 
        ' TableLayoutPanel1
        ' 
        TableLayoutPanel1.BackColor = SystemColors.GradientActiveCaption
        TableLayoutPanel1.ColumnCount = 1
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle())
        TableLayoutPanel1.Controls.Add(LostBorderPanel1, 0, 0)
        TableLayoutPanel1.Location = New Point(3, 3)
        TableLayoutPanel1.Name = "TableLayoutPanel1"
        TableLayoutPanel1.RowCount = 1
        TableLayoutPanel1.RowStyles.Add(New RowStyle())
        TableLayoutPanel1.Size = New Size(837, 439)
        TableLayoutPanel1.TabIndex = 2
        ' 
        ' LostBorderPanel1
        ' 
        LostBorderPanel1.BackColor = SystemColors.GradientActiveCaption
        LostBorderPanel1.BorderColor = SystemColors.ActiveCaption
        LostBorderPanel1.Controls.Add(pnlRtb)
        LostBorderPanel1.Controls.Add(FlowLayoutPanel1)
        LostBorderPanel1.Controls.Add(flpZipfile)
        LostBorderPanel1.Controls.Add(TableLayoutPanel2)
        LostBorderPanel1.Controls.Add(DungeonLabel1)
        LostBorderPanel1.Controls.Add(dgvChannelFiles)
        LostBorderPanel1.Dock = DockStyle.Fill
        LostBorderPanel1.Font = New Font("Segoe UI", 12F, FontStyle.Regular, GraphicsUnit.Point)
        LostBorderPanel1.ForeColor = Color.White
        LostBorderPanel1.Location = New Point(3, 3)
        LostBorderPanel1.Name = "LostBorderPanel1"
        LostBorderPanel1.Padding = New Padding(5)
        LostBorderPanel1.ShowText = True
        LostBorderPanel1.Size = New Size(834, 436)
        LostBorderPanel1.TabIndex = 0
        ' 
        ' pnlRtb
        ' 
        pnlRtb.BackColor = SystemColors.ActiveCaption
        pnlRtb.BorderColor = Color.DodgerBlue
        pnlRtb.Controls.Add(rtbDiag)
        pnlRtb.Font = New Font("Segoe UI", 12F, FontStyle.Regular, GraphicsUnit.Point)
        pnlRtb.ForeColor = Color.White
        pnlRtb.Location = New Point(403, 226)
        pnlRtb.Name = "pnlRtb"
        pnlRtb.Padding = New Padding(5)
        pnlRtb.ShowText = True
        pnlRtb.Size = New Size(415, 197)
        pnlRtb.TabIndex = 9
        ' 
        ' rtbDiag
        ' 
        rtbDiag.AutoWordSelection = False
        rtbDiag.BackColor = Color.Transparent
        rtbDiag.BorderColor = Color.FromArgb(CByte(180), CByte(180), CByte(180))
        rtbDiag.Dock = DockStyle.Fill
        rtbDiag.EdgeColor = Color.White
        rtbDiag.Font = New Font("Tahoma", 10F, FontStyle.Regular, GraphicsUnit.Point)
        rtbDiag.ForeColor = Color.FromArgb(CByte(76), CByte(76), CByte(76))
        rtbDiag.Location = New Point(0, 0)
        rtbDiag.Name = "rtbDiag"
        rtbDiag.ReadOnly = True
        rtbDiag.Size = New Size(415, 197)
        rtbDiag.TabIndex = 0
        rtbDiag.TextBackColor = Color.White
        rtbDiag.WordWrap = True
        ' 
        ' FlowLayoutPanel1
        ' 
        FlowLayoutPanel1.Controls.Add(btnSendDiagnostics)
        FlowLayoutPanel1.Controls.Add(btnPing)
        FlowLayoutPanel1.Controls.Add(btnClose)
        FlowLayoutPanel1.Location = New Point(9, 380)
        FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        FlowLayoutPanel1.Size = New Size(377, 45)
        FlowLayoutPanel1.TabIndex = 8
        ' 
        ' btnSendDiagnostics
        ' 
        btnSendDiagnostics.BorderColor = Color.FromArgb(CByte(220), CByte(223), CByte(230))
        btnSendDiagnostics.ButtonType = ReaLTaiizor.Util.HopeButtonType.Primary
        btnSendDiagnostics.DangerColor = Color.FromArgb(CByte(245), CByte(108), CByte(108))
        btnSendDiagnostics.DefaultColor = Color.FromArgb(CByte(255), CByte(255), CByte(255))
        btnSendDiagnostics.Font = New Font("Segoe UI", 12F, FontStyle.Regular, GraphicsUnit.Point)
        btnSendDiagnostics.HoverTextColor = Color.FromArgb(CByte(48), CByte(49), CByte(51))
        btnSendDiagnostics.InfoColor = Color.FromArgb(CByte(144), CByte(147), CByte(153))
        btnSendDiagnostics.Location = New Point(3, 3)
        btnSendDiagnostics.Name = "btnSendDiagnostics"
        btnSendDiagnostics.PrimaryColor = Color.FromArgb(CByte(64), CByte(158), CByte(255))
        btnSendDiagnostics.Size = New Size(176, 40)
        btnSendDiagnostics.SuccessColor = Color.FromArgb(CByte(103), CByte(194), CByte(58))
        btnSendDiagnostics.TabIndex = 4
        btnSendDiagnostics.Text = "Send Diagnostics"
        btnSendDiagnostics.TextColor = Color.White
        btnSendDiagnostics.WarningColor = Color.FromArgb(CByte(230), CByte(162), CByte(60))
        ' 
        ' btnPing
        ' 
        btnPing.BorderColor = Color.FromArgb(CByte(220), CByte(223), CByte(230))
        btnPing.ButtonType = ReaLTaiizor.Util.HopeButtonType.Primary
        btnPing.DangerColor = Color.FromArgb(CByte(245), CByte(108), CByte(108))
        btnPing.DefaultColor = Color.FromArgb(CByte(255), CByte(255), CByte(255))
        btnPing.Font = New Font("Segoe UI", 12F, FontStyle.Regular, GraphicsUnit.Point)
        btnPing.HoverTextColor = Color.FromArgb(CByte(48), CByte(49), CByte(51))
        btnPing.InfoColor = Color.FromArgb(CByte(144), CByte(147), CByte(153))
        btnPing.Location = New Point(185, 3)
        btnPing.Name = "btnPing"
        btnPing.PrimaryColor = Color.FromArgb(CByte(64), CByte(158), CByte(255))
        btnPing.Size = New Size(90, 40)
        btnPing.SuccessColor = Color.FromArgb(CByte(103), CByte(194), CByte(58))
        btnPing.TabIndex = 5
        btnPing.Text = "Ping"
        btnPing.TextColor = Color.White
        btnPing.WarningColor = Color.FromArgb(CByte(230), CByte(162), CByte(60))
        ' 
        ' btnClose
        ' 
        btnClose.BorderColor = Color.FromArgb(CByte(220), CByte(223), CByte(230))
        btnClose.ButtonType = ReaLTaiizor.Util.HopeButtonType.Primary
        btnClose.DangerColor = Color.FromArgb(CByte(245), CByte(108), CByte(108))
        btnClose.DefaultColor = Color.FromArgb(CByte(255), CByte(255), CByte(255))
        btnClose.Font = New Font("Segoe UI", 12F, FontStyle.Regular, GraphicsUnit.Point)
        btnClose.HoverTextColor = Color.FromArgb(CByte(48), CByte(49), CByte(51))
        btnClose.InfoColor = Color.FromArgb(CByte(144), CByte(147), CByte(153))
        btnClose.Location = New Point(281, 3)
        btnClose.Name = "btnClose"
        btnClose.PrimaryColor = Color.FromArgb(CByte(64), CByte(158), CByte(255))
        btnClose.Size = New Size(90, 40)
        btnClose.SuccessColor = Color.FromArgb(CByte(103), CByte(194), CByte(58))
        btnClose.TabIndex = 3
        btnClose.Text = "Close"
        btnClose.TextColor = Color.White
        btnClose.WarningColor = Color.FromArgb(CByte(230), CByte(162), CByte(60))
        ' 
        ' flpZipfile
        ' 
        flpZipfile.Controls.Add(DungeonLabel5)
        flpZipfile.Controls.Add(pbrSendingDiagnostics)
        flpZipfile.Location = New Point(9, 339)
        flpZipfile.Name = "flpZipfile"
        flpZipfile.Size = New Size(319, 35)
        flpZipfile.TabIndex = 7
        flpZipfile.Visible = False
        ' 
        ' DungeonLabel5
        ' 
        DungeonLabel5.Anchor = AnchorStyles.None
        DungeonLabel5.AutoSize = True
        DungeonLabel5.BackColor = Color.Transparent
        DungeonLabel5.Font = New Font("Segoe UI", 11.25F, FontStyle.Bold, GraphicsUnit.Point)
        DungeonLabel5.ForeColor = Color.FromArgb(CByte(76), CByte(76), CByte(77))
        DungeonLabel5.Location = New Point(3, 3)
        DungeonLabel5.Name = "DungeonLabel5"
        DungeonLabel5.Size = New Size(150, 20)
        DungeonLabel5.TabIndex = 5
        DungeonLabel5.Text = "Sending Diagnostics"
        ' 
        ' pbrSendingDiagnostics
        ' 
        pbrSendingDiagnostics.Anchor = AnchorStyles.None
        pbrSendingDiagnostics.BackColor = Color.Transparent
        pbrSendingDiagnostics.BackColorA = Color.FromArgb(CByte(244), CByte(241), CByte(243))
        pbrSendingDiagnostics.BackColorB = Color.FromArgb(CByte(244), CByte(241), CByte(243))
        pbrSendingDiagnostics.BorderColor = Color.FromArgb(CByte(180), CByte(180), CByte(180))
        pbrSendingDiagnostics.DrawHatch = True
        pbrSendingDiagnostics.ForeColor = Color.DimGray
        pbrSendingDiagnostics.Location = New Point(159, 3)
        pbrSendingDiagnostics.Maximum = 8
        pbrSendingDiagnostics.Minimum = 0
        pbrSendingDiagnostics.MinimumSize = New Size(58, 20)
        pbrSendingDiagnostics.Name = "pbrSendingDiagnostics"
        pbrSendingDiagnostics.ProgressColorA = Color.FromArgb(CByte(214), CByte(89), CByte(37))
        pbrSendingDiagnostics.ProgressColorB = Color.FromArgb(CByte(223), CByte(118), CByte(75))
        pbrSendingDiagnostics.ProgressHatchColor = Color.FromArgb(CByte(25), CByte(255), CByte(255), CByte(255))
        pbrSendingDiagnostics.ShowPercentage = False
        pbrSendingDiagnostics.Size = New Size(152, 20)
        pbrSendingDiagnostics.TabIndex = 6
        pbrSendingDiagnostics.Text = "DungeonProgressBar1"
        pbrSendingDiagnostics.Value = 0
        pbrSendingDiagnostics.ValueAlignment = ReaLTaiizor.Controls.DungeonProgressBar.Alignment.Right
        ' 
        ' TableLayoutPanel2
        ' 
        TableLayoutPanel2.CellBorderStyle = TableLayoutPanelCellBorderStyle.[Single]
        TableLayoutPanel2.ColumnCount = 2
        TableLayoutPanel2.ColumnStyles.Add(New ColumnStyle())
        TableLayoutPanel2.ColumnStyles.Add(New ColumnStyle())
        TableLayoutPanel2.Controls.Add(imgConnectGalvitec, 1, 1)
        TableLayoutPanel2.Controls.Add(DungeonLabel2, 0, 0)
        TableLayoutPanel2.Controls.Add(DungeonLabel3, 0, 1)
        TableLayoutPanel2.Controls.Add(DungeonLabel4, 0, 2)
        TableLayoutPanel2.Controls.Add(imgConnectAlpha, 1, 2)
        TableLayoutPanel2.Location = New Point(9, 225)
        TableLayoutPanel2.Name = "TableLayoutPanel2"
        TableLayoutPanel2.RowCount = 3
        TableLayoutPanel2.RowStyles.Add(New RowStyle())
        TableLayoutPanel2.RowStyles.Add(New RowStyle())
        TableLayoutPanel2.RowStyles.Add(New RowStyle())
        TableLayoutPanel2.Size = New Size(311, 108)
        TableLayoutPanel2.TabIndex = 2
        ' 
        ' imgConnectGalvitec
        ' 
        imgConnectGalvitec.Anchor = AnchorStyles.None
        imgConnectGalvitec.BackColor = Color.FromArgb(CByte(192), CByte(196), CByte(204))
        imgConnectGalvitec.Location = New Point(258, 25)
        imgConnectGalvitec.Name = "imgConnectGalvitec"
        imgConnectGalvitec.PixelOffsetType = Drawing2D.PixelOffsetMode.HighQuality
        imgConnectGalvitec.Size = New Size(32, 32)
        imgConnectGalvitec.SmoothingType = Drawing2D.SmoothingMode.HighQuality
        imgConnectGalvitec.TabIndex = 3
        imgConnectGalvitec.TabStop = False
        imgConnectGalvitec.TextRenderingType = Drawing.Text.TextRenderingHint.ClearTypeGridFit
        ' 
        ' DungeonLabel2
        ' 
        DungeonLabel2.Anchor = AnchorStyles.None
        DungeonLabel2.AutoSize = True
        DungeonLabel2.BackColor = Color.Transparent
        DungeonLabel2.Font = New Font("Segoe UI", 11.25F, FontStyle.Bold, GraphicsUnit.Point)
        DungeonLabel2.ForeColor = Color.FromArgb(CByte(76), CByte(76), CByte(77))
        DungeonLabel2.Location = New Point(57, 1)
        DungeonLabel2.Name = "DungeonLabel2"
        DungeonLabel2.Size = New Size(125, 20)
        DungeonLabel2.TabIndex = 3
        DungeonLabel2.Text = "Site Connections"
        ' 
        ' DungeonLabel3
        ' 
        DungeonLabel3.Anchor = AnchorStyles.None
        DungeonLabel3.AutoSize = True
        DungeonLabel3.BackColor = Color.Transparent
        DungeonLabel3.Font = New Font("Segoe UI", 11.25F, FontStyle.Regular, GraphicsUnit.Point)
        DungeonLabel3.ForeColor = Color.FromArgb(CByte(76), CByte(76), CByte(77))
        DungeonLabel3.Location = New Point(4, 31)
        DungeonLabel3.Name = "DungeonLabel3"
        DungeonLabel3.Size = New Size(231, 20)
        DungeonLabel3.TabIndex = 4
        DungeonLabel3.Text = "Connection to Galvitec Player Server"
        ' 
        ' DungeonLabel4
        ' 
        DungeonLabel4.Anchor = AnchorStyles.None
        DungeonLabel4.AutoSize = True
        DungeonLabel4.BackColor = Color.Transparent
        DungeonLabel4.Font = New Font("Segoe UI", 11.25F, FontStyle.Regular, GraphicsUnit.Point)
        DungeonLabel4.ForeColor = Color.FromArgb(CByte(76), CByte(76), CByte(77))
        DungeonLabel4.Location = New Point(24, 74)
        DungeonLabel4.Name = "DungeonLabel4"
        DungeonLabel4.Size = New Size(190, 20)
        DungeonLabel4.TabIndex = 5
        DungeonLabel4.Text = "Connection to Alpha Server"
        ' 
        ' imgConnectAlpha
        ' 
        imgConnectAlpha.Anchor = AnchorStyles.None
        imgConnectAlpha.BackColor = Color.FromArgb(CByte(192), CByte(196), CByte(204))
        imgConnectAlpha.Location = New Point(258, 68)
        imgConnectAlpha.Name = "imgConnectAlpha"
        imgConnectAlpha.PixelOffsetType = Drawing2D.PixelOffsetMode.HighQuality
        imgConnectAlpha.Size = New Size(32, 32)
        imgConnectAlpha.SmoothingType = Drawing2D.SmoothingMode.HighQuality
        imgConnectAlpha.TabIndex = 6
        imgConnectAlpha.TabStop = False
        imgConnectAlpha.TextRenderingType = Drawing.Text.TextRenderingHint.ClearTypeGridFit
        ' 
        ' DungeonLabel1
        ' 
        DungeonLabel1.AutoSize = True
        DungeonLabel1.BackColor = Color.Transparent
        DungeonLabel1.Font = New Font("Segoe UI", 12F, FontStyle.Regular, GraphicsUnit.Point)
        DungeonLabel1.ForeColor = Color.FromArgb(CByte(76), CByte(76), CByte(77))
        DungeonLabel1.Location = New Point(9, 20)
        DungeonLabel1.Name = "DungeonLabel1"
        DungeonLabel1.Size = New Size(102, 21)
        DungeonLabel1.TabIndex = 1
        DungeonLabel1.Text = "Channel Files"
        ' 
        ' dgvChannelFiles
        ' 
        dgvChannelFiles.AllowUserToAddRows = False
        dgvChannelFiles.AllowUserToDeleteRows = False
        dgvChannelFiles.AllowUserToResizeColumns = False
        dgvChannelFiles.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = Color.White
        dgvChannelFiles.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        dgvChannelFiles.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        dgvChannelFiles.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells
        dgvChannelFiles.BackgroundColor = Color.FromArgb(CByte(255), CByte(255), CByte(255))
        dgvChannelFiles.BorderStyle = BorderStyle.None
        dgvChannelFiles.CellBorderStyle = DataGridViewCellBorderStyle.None
        dgvChannelFiles.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle2.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = Color.FromArgb(CByte(0), CByte(174), CByte(219))
        DataGridViewCellStyle2.Font = New Font("Segoe UI", 11.25F, FontStyle.Bold, GraphicsUnit.Point)
        DataGridViewCellStyle2.ForeColor = Color.FromArgb(CByte(255), CByte(255), CByte(255))
        DataGridViewCellStyle2.SelectionBackColor = Color.FromArgb(CByte(0), CByte(198), CByte(247))
        DataGridViewCellStyle2.SelectionForeColor = Color.FromArgb(CByte(17), CByte(17), CByte(17))
        DataGridViewCellStyle2.WrapMode = DataGridViewTriState.True
        dgvChannelFiles.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        dgvChannelFiles.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
        dgvChannelFiles.Columns.AddRange(New DataGridViewColumn() {ChannelFile, FileSize, FileDate})
        DataGridViewCellStyle3.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(255))
        DataGridViewCellStyle3.Font = New Font("Segoe UI", 11.25F, FontStyle.Regular, GraphicsUnit.Point)
        DataGridViewCellStyle3.ForeColor = Color.FromArgb(CByte(136), CByte(136), CByte(136))
        DataGridViewCellStyle3.SelectionBackColor = Color.FromArgb(CByte(0), CByte(198), CByte(247))
        DataGridViewCellStyle3.SelectionForeColor = Color.FromArgb(CByte(17), CByte(17), CByte(17))
        DataGridViewCellStyle3.WrapMode = DataGridViewTriState.False
        dgvChannelFiles.DefaultCellStyle = DataGridViewCellStyle3
        dgvChannelFiles.EditMode = DataGridViewEditMode.EditProgrammatically
        dgvChannelFiles.Enabled = False
        dgvChannelFiles.EnableHeadersVisualStyles = False
        dgvChannelFiles.Font = New Font("Segoe UI", 11F, FontStyle.Regular, GraphicsUnit.Pixel)
        dgvChannelFiles.GridColor = Color.FromArgb(CByte(255), CByte(255), CByte(255))
        dgvChannelFiles.Location = New Point(9, 43)
        dgvChannelFiles.MultiSelect = False
        dgvChannelFiles.Name = "dgvChannelFiles"
        dgvChannelFiles.ReadOnly = True
        dgvChannelFiles.RowHeadersBorderStyle = DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle4.Alignment = DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle4.BackColor = Color.FromArgb(CByte(0), CByte(174), CByte(219))
        DataGridViewCellStyle4.Font = New Font("Segoe UI", 11F, FontStyle.Regular, GraphicsUnit.Pixel)
        DataGridViewCellStyle4.ForeColor = Color.FromArgb(CByte(255), CByte(255), CByte(255))
        DataGridViewCellStyle4.SelectionBackColor = Color.FromArgb(CByte(0), CByte(198), CByte(247))
        DataGridViewCellStyle4.SelectionForeColor = Color.FromArgb(CByte(17), CByte(17), CByte(17))
        DataGridViewCellStyle4.WrapMode = DataGridViewTriState.True
        dgvChannelFiles.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        dgvChannelFiles.RowHeadersVisible = False
        dgvChannelFiles.RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle5.Alignment = DataGridViewContentAlignment.MiddleCenter
        dgvChannelFiles.RowsDefaultCellStyle = DataGridViewCellStyle5
        dgvChannelFiles.RowTemplate.Height = 25
        dgvChannelFiles.RowTemplate.ReadOnly = True
        dgvChannelFiles.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        dgvChannelFiles.ShowCellErrors = False
        dgvChannelFiles.ShowCellToolTips = False
        dgvChannelFiles.ShowEditingIcon = False
        dgvChannelFiles.ShowRowErrors = False
        dgvChannelFiles.Size = New Size(809, 176)
        dgvChannelFiles.Style = ReaLTaiizor.Enum.Poison.ColorStyle.Blue
        dgvChannelFiles.TabIndex = 0
        dgvChannelFiles.TabStop = False
        dgvChannelFiles.Theme = ReaLTaiizor.Enum.Poison.ThemeStyle.Light
        ' 
        ' ChannelFile
        ' 
        ChannelFile.HeaderText = "Channel File"
        ChannelFile.Name = "ChannelFile"
        ChannelFile.ReadOnly = True
        ' 
        ' FileSize
        ' 
        FileSize.HeaderText = "File Size"
        FileSize.Name = "FileSize"
        FileSize.ReadOnly = True
        ' 
        ' FileDate
        ' 
        FileDate.HeaderText = "File Date"
        FileDate.Name = "FileDate"
        FileDate.ReadOnly = True
        ' 
        ' Diagnostics
        ' 
        AutoScaleDimensions = New SizeF(96F, 96F)
        AutoScaleMode = AutoScaleMode.Dpi
        BackColor = SystemColors.GradientActiveCaption
        ClientSize = New Size(897, 489)
        Controls.Add(tlpMain)
        FormBorderStyle = FormBorderStyle.FixedDialog
        Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        KeyPreview = True
        MaximizeBox = False
        MinimizeBox = False
        Name = "Diagnostics"
        SizeGripStyle = SizeGripStyle.Hide
        StartPosition = FormStartPosition.CenterScreen
        Text = "Diagnostics"
        tlpMain.ResumeLayout(False)
        flpMainTopDown.ResumeLayout(False)
        TableLayoutPanel1.ResumeLayout(False)
        LostBorderPanel1.ResumeLayout(False)
        LostBorderPanel1.PerformLayout()
        pnlRtb.ResumeLayout(False)
        FlowLayoutPanel1.ResumeLayout(False)
        flpZipfile.ResumeLayout(False)
        flpZipfile.PerformLayout()
        TableLayoutPanel2.ResumeLayout(False)
        TableLayoutPanel2.PerformLayout()
        CType(imgConnectGalvitec, ComponentModel.ISupportInitialize).EndInit()
        CType(imgConnectAlpha, ComponentModel.ISupportInitialize).EndInit()
        CType(dgvChannelFiles, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub

    Friend WithEvents tlpMain As TableLayoutPanel
    Friend WithEvents flpMainTopDown As FlowLayoutPanel
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents LostBorderPanel1 As ReaLTaiizor.Controls.LostBorderPanel
    Friend WithEvents FlowLayoutPanel1 As FlowLayoutPanel
    Friend WithEvents btnSendDiagnostics As ReaLTaiizor.Controls.HopeRoundButton
    Friend WithEvents btnClose As ReaLTaiizor.Controls.HopeRoundButton
    Friend WithEvents flpZipfile As FlowLayoutPanel
    Friend WithEvents DungeonLabel5 As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents pbrSendingDiagnostics As ReaLTaiizor.Controls.DungeonProgressBar
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents imgConnectGalvitec As ReaLTaiizor.Controls.HopePictureBox
    Friend WithEvents DungeonLabel2 As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents DungeonLabel3 As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents DungeonLabel4 As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents imgConnectAlpha As ReaLTaiizor.Controls.HopePictureBox
    Friend WithEvents DungeonLabel1 As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents dgvChannelFiles As ReaLTaiizor.Controls.PoisonDataGridView
    Friend WithEvents ChannelFile As DataGridViewTextBoxColumn
    Friend WithEvents FileSize As DataGridViewTextBoxColumn
    Friend WithEvents FileDate As DataGridViewTextBoxColumn
    Friend WithEvents pnlRtb As ReaLTaiizor.Controls.LostBorderPanel
    Friend WithEvents rtbDiag As ReaLTaiizor.Controls.DungeonRichTextBox
    Friend WithEvents btnPing As ReaLTaiizor.Controls.HopeRoundButton
End Class
