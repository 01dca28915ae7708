<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EPG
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EPG))
        Me.Title = New System.Windows.Forms.ColumnHeader()
        Me.StopTime = New System.Windows.Forms.ColumnHeader()
        Me.StartTime = New System.Windows.Forms.ColumnHeader()
        Me.DungeonLabel1 = New ReaLTaiizor.Controls.DungeonLabel()
        Me.lvEPG = New ReaLTaiizor.Controls.MaterialListView()
        Me.flpProgrammes = New System.Windows.Forms.FlowLayoutPanel()
        Me.cbDay = New ReaLTaiizor.Controls.DungeonComboBox()
        Me.lblDate = New ReaLTaiizor.Controls.DungeonLabel()
        Me.btnAddSchedule = New ReaLTaiizor.Controls.HopeRoundButton()
        Me.btnAddManual = New ReaLTaiizor.Controls.HopeRoundButton()
        Me.Channel = New System.Windows.Forms.ColumnHeader()
        Me.btnClose = New ReaLTaiizor.Controls.HopeRoundButton()
        Me.flpDay = New System.Windows.Forms.FlowLayoutPanel()
        Me.DungeonLabel3 = New ReaLTaiizor.Controls.DungeonLabel()
        Me.lvChannels = New ReaLTaiizor.Controls.MaterialListView()
        Me.flpChannel = New System.Windows.Forms.FlowLayoutPanel()
        Me.Category = New System.Windows.Forms.ColumnHeader()
        Me.DungeonLabel2 = New ReaLTaiizor.Controls.DungeonLabel()
        Me.lvCategory = New ReaLTaiizor.Controls.MaterialListView()
        Me.flpCategory = New System.Windows.Forms.FlowLayoutPanel()
        Me.flpMain = New System.Windows.Forms.FlowLayoutPanel()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnSearch = New ReaLTaiizor.Controls.HopeRoundButton()
        Me.FlowLayoutPanel2 = New System.Windows.Forms.FlowLayoutPanel()
        Me.rtbDescription = New ReaLTaiizor.Controls.DungeonRichTextBox()
        Me.tlpMain = New System.Windows.Forms.TableLayoutPanel()
        Me.flpProgrammes.SuspendLayout()
        Me.flpDay.SuspendLayout()
        Me.flpChannel.SuspendLayout()
        Me.flpCategory.SuspendLayout()
        Me.flpMain.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.FlowLayoutPanel2.SuspendLayout()
        Me.tlpMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'Title
        '
        Me.Title.Text = "Title"
        Me.Title.Width = 400
        '
        'StopTime
        '
        Me.StopTime.Text = "End"
        Me.StopTime.Width = 100
        '
        'StartTime
        '
        Me.StartTime.Text = "Start"
        Me.StartTime.Width = 80
        '
        'DungeonLabel1
        '
        Me.DungeonLabel1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.DungeonLabel1.AutoSize = True
        Me.DungeonLabel1.BackColor = System.Drawing.Color.Transparent
        Me.DungeonLabel1.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.DungeonLabel1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.DungeonLabel1.Location = New System.Drawing.Point(3, 0)
        Me.DungeonLabel1.Name = "DungeonLabel1"
        Me.DungeonLabel1.Size = New System.Drawing.Size(104, 20)
        Me.DungeonLabel1.TabIndex = 7
        Me.DungeonLabel1.Text = "Programming"
        '
        'lvEPG
        '
        Me.lvEPG.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lvEPG.AutoSizeTable = False
        Me.lvEPG.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lvEPG.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvEPG.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.StartTime, Me.StopTime, Me.Title})
        Me.lvEPG.Depth = 0
        Me.lvEPG.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.lvEPG.FullRowSelect = True
        Me.lvEPG.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvEPG.Location = New System.Drawing.Point(3, 23)
        Me.lvEPG.MinimumSize = New System.Drawing.Size(200, 100)
        Me.lvEPG.MouseLocation = New System.Drawing.Point(-1, -1)
        Me.lvEPG.MouseState = ReaLTaiizor.Helper.MaterialDrawHelper.MaterialMouseState.OUT
        Me.lvEPG.MultiSelect = False
        Me.lvEPG.Name = "lvEPG"
        Me.lvEPG.OwnerDraw = True
        Me.lvEPG.Size = New System.Drawing.Size(736, 118)
        Me.lvEPG.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvEPG.TabIndex = 8
        Me.lvEPG.UseCompatibleStateImageBehavior = False
        Me.lvEPG.View = System.Windows.Forms.View.Details
        '
        'flpProgrammes
        '
        Me.flpProgrammes.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.flpProgrammes.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.flpProgrammes.Controls.Add(Me.DungeonLabel1)
        Me.flpProgrammes.Controls.Add(Me.lvEPG)
        Me.flpProgrammes.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.flpProgrammes.Location = New System.Drawing.Point(3, 481)
        Me.flpProgrammes.Name = "flpProgrammes"
        Me.flpProgrammes.Size = New System.Drawing.Size(756, 148)
        Me.flpProgrammes.TabIndex = 11
        '
        'cbDay
        '
        Me.cbDay.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.cbDay.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.cbDay.ColorA = System.Drawing.SystemColors.ActiveCaption
        Me.cbDay.ColorB = System.Drawing.SystemColors.ActiveCaption
        Me.cbDay.ColorC = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.cbDay.ColorD = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.cbDay.ColorE = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.cbDay.ColorF = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.cbDay.ColorG = System.Drawing.Color.FromArgb(CType(CType(119, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.cbDay.ColorH = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.cbDay.ColorI = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.cbDay.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbDay.DropDownHeight = 100
        Me.cbDay.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDay.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.cbDay.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(97, Byte), Integer))
        Me.cbDay.FormattingEnabled = True
        Me.cbDay.HoverSelectionColor = System.Drawing.Color.Empty
        Me.cbDay.IntegralHeight = False
        Me.cbDay.ItemHeight = 20
        Me.cbDay.Items.AddRange(New Object() {"Today", "T+1", "T+2"})
        Me.cbDay.Location = New System.Drawing.Point(10, 10)
        Me.cbDay.Margin = New System.Windows.Forms.Padding(10, 10, 3, 3)
        Me.cbDay.Name = "cbDay"
        Me.cbDay.Size = New System.Drawing.Size(90, 26)
        Me.cbDay.StartIndex = 0
        Me.cbDay.TabIndex = 5
        '
        'lblDate
        '
        Me.lblDate.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblDate.AutoSize = True
        Me.lblDate.BackColor = System.Drawing.Color.Transparent
        Me.lblDate.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.lblDate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.lblDate.Location = New System.Drawing.Point(46, 40)
        Me.lblDate.Margin = New System.Windows.Forms.Padding(1, 1, 0, 0)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(12, 20)
        Me.lblDate.TabIndex = 6
        Me.lblDate.Text = "."
        '
        'btnAddSchedule
        '
        Me.btnAddSchedule.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnAddSchedule.BorderColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnAddSchedule.ButtonType = ReaLTaiizor.Util.HopeButtonType.Primary
        Me.btnAddSchedule.DangerColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnAddSchedule.DefaultColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnAddSchedule.Enabled = False
        Me.btnAddSchedule.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.btnAddSchedule.HoverTextColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(49, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.btnAddSchedule.InfoColor = System.Drawing.Color.FromArgb(CType(CType(144, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnAddSchedule.Location = New System.Drawing.Point(3, 3)
        Me.btnAddSchedule.Name = "btnAddSchedule"
        Me.btnAddSchedule.PrimaryColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnAddSchedule.Size = New System.Drawing.Size(167, 40)
        Me.btnAddSchedule.SuccessColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(58, Byte), Integer))
        Me.btnAddSchedule.TabIndex = 3
        Me.btnAddSchedule.Text = "Add to Schedule"
        Me.btnAddSchedule.TextColor = System.Drawing.Color.White
        Me.btnAddSchedule.WarningColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(60, Byte), Integer))
        '
        'btnAddManual
        '
        Me.btnAddManual.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnAddManual.BorderColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnAddManual.ButtonType = ReaLTaiizor.Util.HopeButtonType.Primary
        Me.btnAddManual.DangerColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnAddManual.DefaultColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnAddManual.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.btnAddManual.HoverTextColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(49, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.btnAddManual.InfoColor = System.Drawing.Color.FromArgb(CType(CType(144, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnAddManual.Location = New System.Drawing.Point(176, 3)
        Me.btnAddManual.Name = "btnAddManual"
        Me.btnAddManual.PrimaryColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnAddManual.Size = New System.Drawing.Size(171, 40)
        Me.btnAddManual.SuccessColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(58, Byte), Integer))
        Me.btnAddManual.TabIndex = 2
        Me.btnAddManual.Text = "Add Manual"
        Me.btnAddManual.TextColor = System.Drawing.Color.White
        Me.btnAddManual.WarningColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(60, Byte), Integer))
        '
        'Channel
        '
        Me.Channel.Text = "Channel"
        '
        'btnClose
        '
        Me.btnClose.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnClose.BorderColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnClose.ButtonType = ReaLTaiizor.Util.HopeButtonType.Primary
        Me.btnClose.DangerColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnClose.DefaultColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnClose.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.btnClose.HoverTextColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(49, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.btnClose.InfoColor = System.Drawing.Color.FromArgb(CType(CType(144, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnClose.Location = New System.Drawing.Point(473, 3)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.PrimaryColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnClose.Size = New System.Drawing.Size(101, 40)
        Me.btnClose.SuccessColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(58, Byte), Integer))
        Me.btnClose.TabIndex = 0
        Me.btnClose.Text = "Close"
        Me.btnClose.TextColor = System.Drawing.Color.White
        Me.btnClose.WarningColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(60, Byte), Integer))
        '
        'flpDay
        '
        Me.flpDay.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.flpDay.Controls.Add(Me.cbDay)
        Me.flpDay.Controls.Add(Me.lblDate)
        Me.flpDay.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.flpDay.Location = New System.Drawing.Point(580, 3)
        Me.flpDay.Name = "flpDay"
        Me.flpDay.Size = New System.Drawing.Size(105, 68)
        Me.flpDay.TabIndex = 6
        '
        'DungeonLabel3
        '
        Me.DungeonLabel3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.DungeonLabel3.AutoSize = True
        Me.DungeonLabel3.BackColor = System.Drawing.Color.Transparent
        Me.DungeonLabel3.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.DungeonLabel3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.DungeonLabel3.Location = New System.Drawing.Point(3, 0)
        Me.DungeonLabel3.Name = "DungeonLabel3"
        Me.DungeonLabel3.Size = New System.Drawing.Size(65, 20)
        Me.DungeonLabel3.TabIndex = 6
        Me.DungeonLabel3.Text = "Channel"
        '
        'lvChannels
        '
        Me.lvChannels.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lvChannels.AutoSizeTable = False
        Me.lvChannels.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lvChannels.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvChannels.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Channel})
        Me.lvChannels.Depth = 0
        Me.lvChannels.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.lvChannels.FullRowSelect = True
        Me.lvChannels.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvChannels.Location = New System.Drawing.Point(3, 23)
        Me.lvChannels.MinimumSize = New System.Drawing.Size(200, 100)
        Me.lvChannels.MouseLocation = New System.Drawing.Point(-1, -1)
        Me.lvChannels.MouseState = ReaLTaiizor.Helper.MaterialDrawHelper.MaterialMouseState.OUT
        Me.lvChannels.MultiSelect = False
        Me.lvChannels.Name = "lvChannels"
        Me.lvChannels.OwnerDraw = True
        Me.lvChannels.Size = New System.Drawing.Size(324, 355)
        Me.lvChannels.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvChannels.TabIndex = 7
        Me.lvChannels.UseCompatibleStateImageBehavior = False
        Me.lvChannels.View = System.Windows.Forms.View.Details
        '
        'flpChannel
        '
        Me.flpChannel.Controls.Add(Me.DungeonLabel3)
        Me.flpChannel.Controls.Add(Me.lvChannels)
        Me.flpChannel.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.flpChannel.Location = New System.Drawing.Point(298, 3)
        Me.flpChannel.Name = "flpChannel"
        Me.flpChannel.Size = New System.Drawing.Size(341, 395)
        Me.flpChannel.TabIndex = 2
        '
        'Category
        '
        Me.Category.Text = "Category"
        '
        'DungeonLabel2
        '
        Me.DungeonLabel2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.DungeonLabel2.AutoSize = True
        Me.DungeonLabel2.BackColor = System.Drawing.Color.Transparent
        Me.DungeonLabel2.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.DungeonLabel2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.DungeonLabel2.Location = New System.Drawing.Point(3, 0)
        Me.DungeonLabel2.Name = "DungeonLabel2"
        Me.DungeonLabel2.Size = New System.Drawing.Size(72, 20)
        Me.DungeonLabel2.TabIndex = 3
        Me.DungeonLabel2.Text = "Category"
        '
        'lvCategory
        '
        Me.lvCategory.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lvCategory.AutoSizeTable = False
        Me.lvCategory.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lvCategory.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvCategory.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Category})
        Me.lvCategory.Depth = 0
        Me.lvCategory.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.lvCategory.FullRowSelect = True
        Me.lvCategory.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvCategory.Location = New System.Drawing.Point(3, 23)
        Me.lvCategory.MinimumSize = New System.Drawing.Size(200, 100)
        Me.lvCategory.MouseLocation = New System.Drawing.Point(-1, -1)
        Me.lvCategory.MouseState = ReaLTaiizor.Helper.MaterialDrawHelper.MaterialMouseState.OUT
        Me.lvCategory.MultiSelect = False
        Me.lvCategory.Name = "lvCategory"
        Me.lvCategory.OwnerDraw = True
        Me.lvCategory.Size = New System.Drawing.Size(275, 355)
        Me.lvCategory.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvCategory.TabIndex = 4
        Me.lvCategory.UseCompatibleStateImageBehavior = False
        Me.lvCategory.View = System.Windows.Forms.View.Details
        '
        'flpCategory
        '
        Me.flpCategory.Controls.Add(Me.DungeonLabel2)
        Me.flpCategory.Controls.Add(Me.lvCategory)
        Me.flpCategory.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.flpCategory.Location = New System.Drawing.Point(3, 3)
        Me.flpCategory.Name = "flpCategory"
        Me.flpCategory.Size = New System.Drawing.Size(289, 395)
        Me.flpCategory.TabIndex = 1
        '
        'flpMain
        '
        Me.flpMain.Controls.Add(Me.flpCategory)
        Me.flpMain.Controls.Add(Me.flpChannel)
        Me.flpMain.Controls.Add(Me.FlowLayoutPanel1)
        Me.flpMain.Controls.Add(Me.flpProgrammes)
        Me.flpMain.Controls.Add(Me.FlowLayoutPanel2)
        Me.flpMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.flpMain.Location = New System.Drawing.Point(23, 23)
        Me.flpMain.Name = "flpMain"
        Me.flpMain.Size = New System.Drawing.Size(769, 701)
        Me.flpMain.TabIndex = 0
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.btnAddSchedule)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnAddManual)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnSearch)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnClose)
        Me.FlowLayoutPanel1.Controls.Add(Me.flpDay)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(3, 404)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(756, 71)
        Me.FlowLayoutPanel1.TabIndex = 10
        '
        'btnSearch
        '
        Me.btnSearch.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnSearch.BorderColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnSearch.ButtonType = ReaLTaiizor.Util.HopeButtonType.Primary
        Me.btnSearch.DangerColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnSearch.DefaultColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnSearch.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.btnSearch.HoverTextColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(49, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.btnSearch.InfoColor = System.Drawing.Color.FromArgb(CType(CType(144, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnSearch.Location = New System.Drawing.Point(353, 3)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.PrimaryColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnSearch.Size = New System.Drawing.Size(114, 40)
        Me.btnSearch.SuccessColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(58, Byte), Integer))
        Me.btnSearch.TabIndex = 13
        Me.btnSearch.Text = "Search"
        Me.btnSearch.TextColor = System.Drawing.Color.White
        Me.btnSearch.WarningColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(60, Byte), Integer))
        '
        'FlowLayoutPanel2
        '
        Me.FlowLayoutPanel2.Controls.Add(Me.rtbDescription)
        Me.FlowLayoutPanel2.Location = New System.Drawing.Point(3, 635)
        Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        Me.FlowLayoutPanel2.Size = New System.Drawing.Size(739, 66)
        Me.FlowLayoutPanel2.TabIndex = 12
        '
        'rtbDescription
        '
        Me.rtbDescription.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbDescription.AutoWordSelection = False
        Me.rtbDescription.BackColor = System.Drawing.Color.Transparent
        Me.rtbDescription.BorderColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.rtbDescription.EdgeColor = System.Drawing.Color.White
        Me.rtbDescription.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.rtbDescription.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer))
        Me.rtbDescription.Location = New System.Drawing.Point(3, 3)
        Me.rtbDescription.Name = "rtbDescription"
        Me.rtbDescription.ReadOnly = True
        Me.rtbDescription.Size = New System.Drawing.Size(736, 63)
        Me.rtbDescription.TabIndex = 0
        Me.rtbDescription.TextBackColor = System.Drawing.Color.White
        Me.rtbDescription.WordWrap = True
        '
        'tlpMain
        '
        Me.tlpMain.ColumnCount = 3
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpMain.Controls.Add(Me.flpMain, 1, 1)
        Me.tlpMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpMain.Location = New System.Drawing.Point(0, 0)
        Me.tlpMain.Name = "tlpMain"
        Me.tlpMain.RowCount = 3
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpMain.Size = New System.Drawing.Size(815, 747)
        Me.tlpMain.TabIndex = 2
        '
        'EPG
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.ClientSize = New System.Drawing.Size(815, 747)
        Me.Controls.Add(Me.tlpMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(700, 600)
        Me.Name = "EPG"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "EPG"
        Me.flpProgrammes.ResumeLayout(False)
        Me.flpProgrammes.PerformLayout()
        Me.flpDay.ResumeLayout(False)
        Me.flpDay.PerformLayout()
        Me.flpChannel.ResumeLayout(False)
        Me.flpChannel.PerformLayout()
        Me.flpCategory.ResumeLayout(False)
        Me.flpCategory.PerformLayout()
        Me.flpMain.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel2.ResumeLayout(False)
        Me.tlpMain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Title As ColumnHeader
    Friend WithEvents StopTime As ColumnHeader
    Friend WithEvents StartTime As ColumnHeader
    Friend WithEvents DungeonLabel1 As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents lvEPG As ReaLTaiizor.Controls.MaterialListView
    Friend WithEvents flpProgrammes As FlowLayoutPanel
    Friend WithEvents cbDay As ReaLTaiizor.Controls.DungeonComboBox
    Friend WithEvents flpDay As FlowLayoutPanel
    Friend WithEvents lblDate As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents btnAddSchedule As ReaLTaiizor.Controls.HopeRoundButton
    Friend WithEvents btnAddManual As ReaLTaiizor.Controls.HopeRoundButton
    Friend WithEvents Channel As ColumnHeader
    Friend WithEvents btnClose As ReaLTaiizor.Controls.HopeRoundButton
    Friend WithEvents DungeonLabel3 As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents lvChannels As ReaLTaiizor.Controls.MaterialListView
    Friend WithEvents flpChannel As FlowLayoutPanel
    Friend WithEvents Category As ColumnHeader
    Friend WithEvents DungeonLabel2 As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents lvCategory As ReaLTaiizor.Controls.MaterialListView
    Friend WithEvents flpCategory As FlowLayoutPanel
    Friend WithEvents flpMain As FlowLayoutPanel
    Friend WithEvents FlowLayoutPanel1 As FlowLayoutPanel
    Friend WithEvents tlpMain As TableLayoutPanel
    Friend WithEvents FlowLayoutPanel2 As FlowLayoutPanel
    Friend WithEvents rtbDescription As ReaLTaiizor.Controls.DungeonRichTextBox
    Friend WithEvents btnSearch As ReaLTaiizor.Controls.HopeRoundButton
End Class
