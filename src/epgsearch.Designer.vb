<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class epgsearch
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(epgsearch))
        Me.tlpMain = New System.Windows.Forms.TableLayoutPanel()
        Me.flpInnerMain = New System.Windows.Forms.FlowLayoutPanel()
        Me.flpTop = New System.Windows.Forms.FlowLayoutPanel()
        Me.tlpTopTable = New System.Windows.Forms.TableLayoutPanel()
        Me.btnSearch = New ReaLTaiizor.Controls.HopeRoundButton()
        Me.tbSearchCriteria = New ReaLTaiizor.Controls.DungeonTextBox()
        Me.lblSearchLabel = New ReaLTaiizor.Controls.DungeonLabel()
        Me.btnClose = New ReaLTaiizor.Controls.HopeRoundButton()
        Me.flpRadioButtons = New System.Windows.Forms.FlowLayoutPanel()
        Me.rbTitle = New ReaLTaiizor.Controls.FoxRadioButton()
        Me.rbDescription = New ReaLTaiizor.Controls.FoxRadioButton()
        Me.flpEPGDate = New System.Windows.Forms.FlowLayoutPanel()
        Me.DungeonLabel4 = New ReaLTaiizor.Controls.DungeonLabel()
        Me.tbEPGDate = New ReaLTaiizor.Controls.DungeonTextBox()
        Me.flpChannels = New System.Windows.Forms.FlowLayoutPanel()
        Me.DungeonLabel1 = New ReaLTaiizor.Controls.DungeonLabel()
        Me.lvChannels = New ReaLTaiizor.Controls.MaterialListView()
        Me.Channels = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.flpButtons = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnGoChannel = New ReaLTaiizor.Controls.HopeRoundButton()
        Me.btnAddSchedule = New ReaLTaiizor.Controls.HopeRoundButton()
        Me.flpProgrammes = New System.Windows.Forms.FlowLayoutPanel()
        Me.DungeonLabel2 = New ReaLTaiizor.Controls.DungeonLabel()
        Me.lvProgramming = New ReaLTaiizor.Controls.MaterialListView()
        Me.StartDT = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.StopDT = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ProgName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.flpDesc = New System.Windows.Forms.FlowLayoutPanel()
        Me.DungeonLabel3 = New ReaLTaiizor.Controls.DungeonLabel()
        Me.rtbDescription = New ReaLTaiizor.Controls.DungeonRichTextBox()
        Me.tlpMain.SuspendLayout()
        Me.flpInnerMain.SuspendLayout()
        Me.flpTop.SuspendLayout()
        Me.tlpTopTable.SuspendLayout()
        Me.flpRadioButtons.SuspendLayout()
        Me.flpEPGDate.SuspendLayout()
        Me.flpChannels.SuspendLayout()
        Me.flpButtons.SuspendLayout()
        Me.flpProgrammes.SuspendLayout()
        Me.flpDesc.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpMain
        '
        Me.tlpMain.ColumnCount = 3
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpMain.Controls.Add(Me.flpInnerMain, 1, 1)
        Me.tlpMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpMain.Location = New System.Drawing.Point(0, 0)
        Me.tlpMain.Name = "tlpMain"
        Me.tlpMain.RowCount = 3
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpMain.Size = New System.Drawing.Size(1098, 538)
        Me.tlpMain.TabIndex = 0
        '
        'flpInnerMain
        '
        Me.flpInnerMain.Controls.Add(Me.flpTop)
        Me.flpInnerMain.Controls.Add(Me.flpProgrammes)
        Me.flpInnerMain.Controls.Add(Me.flpDesc)
        Me.flpInnerMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.flpInnerMain.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.flpInnerMain.Location = New System.Drawing.Point(23, 23)
        Me.flpInnerMain.Name = "flpInnerMain"
        Me.flpInnerMain.Size = New System.Drawing.Size(1052, 492)
        Me.flpInnerMain.TabIndex = 0
        '
        'flpTop
        '
        Me.flpTop.Controls.Add(Me.tlpTopTable)
        Me.flpTop.Controls.Add(Me.flpChannels)
        Me.flpTop.Location = New System.Drawing.Point(3, 3)
        Me.flpTop.Name = "flpTop"
        Me.flpTop.Size = New System.Drawing.Size(1087, 193)
        Me.flpTop.TabIndex = 1
        '
        'tlpTopTable
        '
        Me.tlpTopTable.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.tlpTopTable.ColumnCount = 3
        Me.tlpTopTable.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 19.24959!))
        Me.tlpTopTable.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.57096!))
        Me.tlpTopTable.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.tlpTopTable.Controls.Add(Me.btnSearch, 0, 1)
        Me.tlpTopTable.Controls.Add(Me.tbSearchCriteria, 1, 0)
        Me.tlpTopTable.Controls.Add(Me.lblSearchLabel, 0, 0)
        Me.tlpTopTable.Controls.Add(Me.btnClose, 1, 1)
        Me.tlpTopTable.Controls.Add(Me.flpRadioButtons, 2, 0)
        Me.tlpTopTable.Controls.Add(Me.flpEPGDate, 2, 1)
        Me.tlpTopTable.Location = New System.Drawing.Point(3, 3)
        Me.tlpTopTable.Name = "tlpTopTable"
        Me.tlpTopTable.RowCount = 2
        Me.tlpTopTable.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 56.45161!))
        Me.tlpTopTable.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 43.54839!))
        Me.tlpTopTable.Size = New System.Drawing.Size(613, 186)
        Me.tlpTopTable.TabIndex = 0
        '
        'btnSearch
        '
        Me.btnSearch.BorderColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnSearch.ButtonType = ReaLTaiizor.Util.HopeButtonType.Primary
        Me.btnSearch.DangerColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnSearch.DefaultColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnSearch.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.btnSearch.HoverTextColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(49, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.btnSearch.InfoColor = System.Drawing.Color.FromArgb(CType(CType(144, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnSearch.Location = New System.Drawing.Point(3, 108)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.PrimaryColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnSearch.Size = New System.Drawing.Size(110, 40)
        Me.btnSearch.SuccessColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(58, Byte), Integer))
        Me.btnSearch.TabIndex = 3
        Me.btnSearch.Text = "Search"
        Me.btnSearch.TextColor = System.Drawing.Color.White
        Me.btnSearch.WarningColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(60, Byte), Integer))
        '
        'tbSearchCriteria
        '
        Me.tbSearchCriteria.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbSearchCriteria.BackColor = System.Drawing.Color.Transparent
        Me.tbSearchCriteria.BorderColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.tbSearchCriteria.EdgeColor = System.Drawing.Color.White
        Me.tbSearchCriteria.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.tbSearchCriteria.ForeColor = System.Drawing.Color.DimGray
        Me.tbSearchCriteria.Location = New System.Drawing.Point(123, 37)
        Me.tbSearchCriteria.MaxLength = 30
        Me.tbSearchCriteria.Multiline = False
        Me.tbSearchCriteria.Name = "tbSearchCriteria"
        Me.tbSearchCriteria.ReadOnly = False
        Me.tbSearchCriteria.Size = New System.Drawing.Size(299, 30)
        Me.tbSearchCriteria.TabIndex = 2
        Me.tbSearchCriteria.TextAlignment = System.Windows.Forms.HorizontalAlignment.Left
        Me.tbSearchCriteria.UseSystemPasswordChar = False
        '
        'lblSearchLabel
        '
        Me.lblSearchLabel.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblSearchLabel.AutoSize = True
        Me.lblSearchLabel.BackColor = System.Drawing.Color.Transparent
        Me.lblSearchLabel.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.lblSearchLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.lblSearchLabel.Location = New System.Drawing.Point(31, 42)
        Me.lblSearchLabel.Name = "lblSearchLabel"
        Me.lblSearchLabel.Size = New System.Drawing.Size(55, 20)
        Me.lblSearchLabel.TabIndex = 1
        Me.lblSearchLabel.Text = "Search"
        Me.lblSearchLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnClose
        '
        Me.btnClose.BorderColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnClose.ButtonType = ReaLTaiizor.Util.HopeButtonType.Primary
        Me.btnClose.DangerColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnClose.DefaultColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnClose.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.btnClose.HoverTextColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(49, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.btnClose.InfoColor = System.Drawing.Color.FromArgb(CType(CType(144, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnClose.Location = New System.Drawing.Point(121, 108)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.PrimaryColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnClose.Size = New System.Drawing.Size(102, 40)
        Me.btnClose.SuccessColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(58, Byte), Integer))
        Me.btnClose.TabIndex = 4
        Me.btnClose.Text = "Close"
        Me.btnClose.TextColor = System.Drawing.Color.White
        Me.btnClose.WarningColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(60, Byte), Integer))
        '
        'flpRadioButtons
        '
        Me.flpRadioButtons.Controls.Add(Me.rbTitle)
        Me.flpRadioButtons.Controls.Add(Me.rbDescription)
        Me.flpRadioButtons.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.flpRadioButtons.Location = New System.Drawing.Point(431, 3)
        Me.flpRadioButtons.Name = "flpRadioButtons"
        Me.flpRadioButtons.Size = New System.Drawing.Size(177, 59)
        Me.flpRadioButtons.TabIndex = 5
        '
        'rbTitle
        '
        Me.rbTitle.BackColor = System.Drawing.Color.Transparent
        Me.rbTitle.BorderColor = System.Drawing.SystemColors.Highlight
        Me.rbTitle.Checked = False
        Me.rbTitle.CheckedColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(156, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.rbTitle.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.rbTitle.DisabledCheckedColor = System.Drawing.Color.FromArgb(CType(CType(182, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.rbTitle.DisabledTextColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.rbTitle.EnabledCalc = True
        Me.rbTitle.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.rbTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.rbTitle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(156, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.rbTitle.Location = New System.Drawing.Point(3, 3)
        Me.rbTitle.Name = "rbTitle"
        Me.rbTitle.Size = New System.Drawing.Size(152, 21)
        Me.rbTitle.TabIndex = 0
        Me.rbTitle.Text = "Search Title"
        '
        'rbDescription
        '
        Me.rbDescription.BackColor = System.Drawing.Color.Transparent
        Me.rbDescription.BorderColor = System.Drawing.SystemColors.Highlight
        Me.rbDescription.Checked = False
        Me.rbDescription.CheckedColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(156, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.rbDescription.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.rbDescription.DisabledCheckedColor = System.Drawing.Color.FromArgb(CType(CType(182, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.rbDescription.DisabledTextColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.rbDescription.EnabledCalc = True
        Me.rbDescription.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.rbDescription.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.rbDescription.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(156, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.rbDescription.Location = New System.Drawing.Point(3, 30)
        Me.rbDescription.Name = "rbDescription"
        Me.rbDescription.Size = New System.Drawing.Size(167, 21)
        Me.rbDescription.TabIndex = 1
        Me.rbDescription.Text = "Search Description"
        '
        'flpEPGDate
        '
        Me.flpEPGDate.Controls.Add(Me.DungeonLabel4)
        Me.flpEPGDate.Controls.Add(Me.tbEPGDate)
        Me.flpEPGDate.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.flpEPGDate.Location = New System.Drawing.Point(431, 108)
        Me.flpEPGDate.Name = "flpEPGDate"
        Me.flpEPGDate.Size = New System.Drawing.Size(177, 60)
        Me.flpEPGDate.TabIndex = 6
        '
        'DungeonLabel4
        '
        Me.DungeonLabel4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.DungeonLabel4.AutoSize = True
        Me.DungeonLabel4.BackColor = System.Drawing.Color.Transparent
        Me.DungeonLabel4.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.DungeonLabel4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.DungeonLabel4.Location = New System.Drawing.Point(37, 0)
        Me.DungeonLabel4.Name = "DungeonLabel4"
        Me.DungeonLabel4.Size = New System.Drawing.Size(98, 15)
        Me.DungeonLabel4.TabIndex = 2
        Me.DungeonLabel4.Text = "EPG Data Loaded"
        Me.DungeonLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbEPGDate
        '
        Me.tbEPGDate.BackColor = System.Drawing.Color.Transparent
        Me.tbEPGDate.BorderColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.tbEPGDate.EdgeColor = System.Drawing.Color.White
        Me.tbEPGDate.Enabled = False
        Me.tbEPGDate.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.tbEPGDate.ForeColor = System.Drawing.Color.DimGray
        Me.tbEPGDate.Location = New System.Drawing.Point(3, 18)
        Me.tbEPGDate.MaxLength = 32767
        Me.tbEPGDate.Multiline = False
        Me.tbEPGDate.Name = "tbEPGDate"
        Me.tbEPGDate.ReadOnly = False
        Me.tbEPGDate.Size = New System.Drawing.Size(167, 26)
        Me.tbEPGDate.TabIndex = 3
        Me.tbEPGDate.TabStop = False
        Me.tbEPGDate.TextAlignment = System.Windows.Forms.HorizontalAlignment.Left
        Me.tbEPGDate.UseSystemPasswordChar = False
        '
        'flpChannels
        '
        Me.flpChannels.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.flpChannels.Controls.Add(Me.DungeonLabel1)
        Me.flpChannels.Controls.Add(Me.lvChannels)
        Me.flpChannels.Controls.Add(Me.flpButtons)
        Me.flpChannels.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.flpChannels.Location = New System.Drawing.Point(622, 3)
        Me.flpChannels.Name = "flpChannels"
        Me.flpChannels.Size = New System.Drawing.Size(423, 186)
        Me.flpChannels.TabIndex = 1
        '
        'DungeonLabel1
        '
        Me.DungeonLabel1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.DungeonLabel1.AutoSize = True
        Me.DungeonLabel1.BackColor = System.Drawing.Color.Transparent
        Me.DungeonLabel1.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.DungeonLabel1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.DungeonLabel1.Location = New System.Drawing.Point(158, 0)
        Me.DungeonLabel1.Name = "DungeonLabel1"
        Me.DungeonLabel1.Size = New System.Drawing.Size(71, 20)
        Me.DungeonLabel1.TabIndex = 2
        Me.DungeonLabel1.Text = "Channels"
        Me.DungeonLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lvChannels
        '
        Me.lvChannels.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lvChannels.AutoSizeTable = False
        Me.lvChannels.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lvChannels.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvChannels.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Channels})
        Me.lvChannels.Depth = 0
        Me.lvChannels.FullRowSelect = True
        Me.lvChannels.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvChannels.Location = New System.Drawing.Point(13, 23)
        Me.lvChannels.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)
        Me.lvChannels.MinimumSize = New System.Drawing.Size(200, 100)
        Me.lvChannels.MouseLocation = New System.Drawing.Point(-1, -1)
        Me.lvChannels.MouseState = ReaLTaiizor.Helper.MaterialDrawHelper.MaterialMouseState.OUT
        Me.lvChannels.MultiSelect = False
        Me.lvChannels.Name = "lvChannels"
        Me.lvChannels.OwnerDraw = True
        Me.lvChannels.Size = New System.Drawing.Size(367, 100)
        Me.lvChannels.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvChannels.TabIndex = 3
        Me.lvChannels.UseCompatibleStateImageBehavior = False
        Me.lvChannels.View = System.Windows.Forms.View.Details
        '
        'Channels
        '
        Me.Channels.Width = 340
        '
        'flpButtons
        '
        Me.flpButtons.Controls.Add(Me.btnGoChannel)
        Me.flpButtons.Controls.Add(Me.btnAddSchedule)
        Me.flpButtons.Location = New System.Drawing.Point(3, 129)
        Me.flpButtons.Name = "flpButtons"
        Me.flpButtons.Size = New System.Drawing.Size(381, 51)
        Me.flpButtons.TabIndex = 4
        '
        'btnGoChannel
        '
        Me.btnGoChannel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnGoChannel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnGoChannel.ButtonType = ReaLTaiizor.Util.HopeButtonType.Primary
        Me.btnGoChannel.DangerColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnGoChannel.DefaultColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnGoChannel.Enabled = False
        Me.btnGoChannel.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.btnGoChannel.HoverTextColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(49, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.btnGoChannel.InfoColor = System.Drawing.Color.FromArgb(CType(CType(144, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnGoChannel.Location = New System.Drawing.Point(3, 3)
        Me.btnGoChannel.Name = "btnGoChannel"
        Me.btnGoChannel.PrimaryColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnGoChannel.Size = New System.Drawing.Size(151, 40)
        Me.btnGoChannel.SuccessColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(58, Byte), Integer))
        Me.btnGoChannel.TabIndex = 4
        Me.btnGoChannel.Text = "Go to Channel"
        Me.btnGoChannel.TextColor = System.Drawing.Color.White
        Me.btnGoChannel.WarningColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(60, Byte), Integer))
        '
        'btnAddSchedule
        '
        Me.btnAddSchedule.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnAddSchedule.BorderColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnAddSchedule.ButtonType = ReaLTaiizor.Util.HopeButtonType.Primary
        Me.btnAddSchedule.DangerColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnAddSchedule.DefaultColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnAddSchedule.Enabled = False
        Me.btnAddSchedule.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.btnAddSchedule.HoverTextColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(49, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.btnAddSchedule.InfoColor = System.Drawing.Color.FromArgb(CType(CType(144, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnAddSchedule.Location = New System.Drawing.Point(160, 3)
        Me.btnAddSchedule.Name = "btnAddSchedule"
        Me.btnAddSchedule.PrimaryColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnAddSchedule.Size = New System.Drawing.Size(197, 40)
        Me.btnAddSchedule.SuccessColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(58, Byte), Integer))
        Me.btnAddSchedule.TabIndex = 5
        Me.btnAddSchedule.Text = "Add to Schedule"
        Me.btnAddSchedule.TextColor = System.Drawing.Color.White
        Me.btnAddSchedule.WarningColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(60, Byte), Integer))
        '
        'flpProgrammes
        '
        Me.flpProgrammes.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.flpProgrammes.Controls.Add(Me.DungeonLabel2)
        Me.flpProgrammes.Controls.Add(Me.lvProgramming)
        Me.flpProgrammes.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.flpProgrammes.Location = New System.Drawing.Point(3, 202)
        Me.flpProgrammes.Name = "flpProgrammes"
        Me.flpProgrammes.Size = New System.Drawing.Size(1045, 180)
        Me.flpProgrammes.TabIndex = 2
        '
        'DungeonLabel2
        '
        Me.DungeonLabel2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.DungeonLabel2.AutoSize = True
        Me.DungeonLabel2.BackColor = System.Drawing.Color.Transparent
        Me.DungeonLabel2.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.DungeonLabel2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.DungeonLabel2.Location = New System.Drawing.Point(10, 0)
        Me.DungeonLabel2.Margin = New System.Windows.Forms.Padding(10, 0, 3, 0)
        Me.DungeonLabel2.Name = "DungeonLabel2"
        Me.DungeonLabel2.Size = New System.Drawing.Size(96, 20)
        Me.DungeonLabel2.TabIndex = 2
        Me.DungeonLabel2.Text = "Programmes"
        Me.DungeonLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lvProgramming
        '
        Me.lvProgramming.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lvProgramming.AutoSizeTable = False
        Me.lvProgramming.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lvProgramming.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvProgramming.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.StartDT, Me.StopDT, Me.ProgName})
        Me.lvProgramming.Depth = 0
        Me.lvProgramming.FullRowSelect = True
        Me.lvProgramming.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvProgramming.Location = New System.Drawing.Point(10, 23)
        Me.lvProgramming.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)
        Me.lvProgramming.MinimumSize = New System.Drawing.Size(200, 100)
        Me.lvProgramming.MouseLocation = New System.Drawing.Point(-1, -1)
        Me.lvProgramming.MouseState = ReaLTaiizor.Helper.MaterialDrawHelper.MaterialMouseState.OUT
        Me.lvProgramming.MultiSelect = False
        Me.lvProgramming.Name = "lvProgramming"
        Me.lvProgramming.OwnerDraw = True
        Me.lvProgramming.Size = New System.Drawing.Size(1026, 137)
        Me.lvProgramming.TabIndex = 4
        Me.lvProgramming.UseCompatibleStateImageBehavior = False
        Me.lvProgramming.View = System.Windows.Forms.View.Details
        '
        'StartDT
        '
        Me.StartDT.Text = "Start"
        Me.StartDT.Width = 160
        '
        'StopDT
        '
        Me.StopDT.Text = "Stop"
        Me.StopDT.Width = 180
        '
        'ProgName
        '
        Me.ProgName.Text = "Programme Name"
        Me.ProgName.Width = 400
        '
        'flpDesc
        '
        Me.flpDesc.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.flpDesc.Controls.Add(Me.DungeonLabel3)
        Me.flpDesc.Controls.Add(Me.rtbDescription)
        Me.flpDesc.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.flpDesc.Location = New System.Drawing.Point(3, 388)
        Me.flpDesc.Name = "flpDesc"
        Me.flpDesc.Size = New System.Drawing.Size(1045, 91)
        Me.flpDesc.TabIndex = 3
        '
        'DungeonLabel3
        '
        Me.DungeonLabel3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.DungeonLabel3.AutoSize = True
        Me.DungeonLabel3.BackColor = System.Drawing.Color.Transparent
        Me.DungeonLabel3.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.DungeonLabel3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.DungeonLabel3.Location = New System.Drawing.Point(10, 0)
        Me.DungeonLabel3.Margin = New System.Windows.Forms.Padding(10, 0, 3, 0)
        Me.DungeonLabel3.Name = "DungeonLabel3"
        Me.DungeonLabel3.Size = New System.Drawing.Size(87, 20)
        Me.DungeonLabel3.TabIndex = 3
        Me.DungeonLabel3.Text = "Description"
        Me.DungeonLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rtbDescription
        '
        Me.rtbDescription.AutoWordSelection = False
        Me.rtbDescription.BackColor = System.Drawing.Color.Transparent
        Me.rtbDescription.BorderColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.rtbDescription.EdgeColor = System.Drawing.Color.White
        Me.rtbDescription.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.rtbDescription.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer))
        Me.rtbDescription.Location = New System.Drawing.Point(3, 23)
        Me.rtbDescription.Name = "rtbDescription"
        Me.rtbDescription.ReadOnly = True
        Me.rtbDescription.Size = New System.Drawing.Size(1033, 59)
        Me.rtbDescription.TabIndex = 4
        Me.rtbDescription.TextBackColor = System.Drawing.Color.White
        Me.rtbDescription.WordWrap = True
        '
        'epgsearch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.ClientSize = New System.Drawing.Size(1098, 538)
        Me.Controls.Add(Me.tlpMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "epgsearch"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Search EPG"
        Me.tlpMain.ResumeLayout(False)
        Me.flpInnerMain.ResumeLayout(False)
        Me.flpTop.ResumeLayout(False)
        Me.tlpTopTable.ResumeLayout(False)
        Me.tlpTopTable.PerformLayout()
        Me.flpRadioButtons.ResumeLayout(False)
        Me.flpEPGDate.ResumeLayout(False)
        Me.flpEPGDate.PerformLayout()
        Me.flpChannels.ResumeLayout(False)
        Me.flpChannels.PerformLayout()
        Me.flpButtons.ResumeLayout(False)
        Me.flpProgrammes.ResumeLayout(False)
        Me.flpProgrammes.PerformLayout()
        Me.flpDesc.ResumeLayout(False)
        Me.flpDesc.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tlpMain As TableLayoutPanel
    Friend WithEvents flpInnerMain As FlowLayoutPanel
    Friend WithEvents tlpTopTable As TableLayoutPanel
    Friend WithEvents lblSearchLabel As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents tbSearchCriteria As ReaLTaiizor.Controls.DungeonTextBox
    Friend WithEvents btnSearch As ReaLTaiizor.Controls.HopeRoundButton
    Friend WithEvents btnClose As ReaLTaiizor.Controls.HopeRoundButton
    Friend WithEvents flpRadioButtons As FlowLayoutPanel
    Friend WithEvents rbTitle As ReaLTaiizor.Controls.FoxRadioButton
    Friend WithEvents rbDescription As ReaLTaiizor.Controls.FoxRadioButton
    Friend WithEvents flpTop As FlowLayoutPanel
    Friend WithEvents flpChannels As FlowLayoutPanel
    Friend WithEvents DungeonLabel1 As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents lvChannels As ReaLTaiizor.Controls.MaterialListView
    Friend WithEvents flpButtons As FlowLayoutPanel
    Friend WithEvents btnGoChannel As ReaLTaiizor.Controls.HopeRoundButton
    Friend WithEvents btnAddSchedule As ReaLTaiizor.Controls.HopeRoundButton
    Friend WithEvents Channels As ColumnHeader
    Friend WithEvents flpProgrammes As FlowLayoutPanel
    Friend WithEvents DungeonLabel2 As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents lvProgramming As ReaLTaiizor.Controls.MaterialListView
    Friend WithEvents StartDT As ColumnHeader
    Friend WithEvents StopDT As ColumnHeader
    Friend WithEvents ProgName As ColumnHeader
    Friend WithEvents flpDesc As FlowLayoutPanel
    Friend WithEvents DungeonLabel3 As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents rtbDescription As ReaLTaiizor.Controls.DungeonRichTextBox
    Friend WithEvents flpEPGDate As FlowLayoutPanel
    Friend WithEvents DungeonLabel4 As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents tbEPGDate As ReaLTaiizor.Controls.DungeonTextBox
End Class
