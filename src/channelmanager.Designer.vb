<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class channelmanager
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(channelmanager))
        Me.tlpMain = New System.Windows.Forms.TableLayoutPanel()
        Me.tbcTabs = New ReaLTaiizor.Controls.DungeonTabPage()
        Me.tabFaveLockHide = New System.Windows.Forms.TabPage()
        Me.tlpFavourites = New System.Windows.Forms.TableLayoutPanel()
        Me.lblCategories = New ReaLTaiizor.Controls.DungeonLabel()
        Me.DungeonLabel1 = New ReaLTaiizor.Controls.DungeonLabel()
        Me.DungeonLabel2 = New ReaLTaiizor.Controls.DungeonLabel()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnLockSelected = New ReaLTaiizor.Controls.HopeRoundButton()
        Me.btnHideSelected = New ReaLTaiizor.Controls.HopeRoundButton()
        Me.FlowLayoutPanel2 = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnFavouriteSelected = New ReaLTaiizor.Controls.HopeRoundButton()
        Me.FlowLayoutPanel3 = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnUnlockUnhideSelected = New ReaLTaiizor.Controls.HopeRoundButton()
        Me.FlowLayoutPanel4 = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnUnfavouriteSelected = New ReaLTaiizor.Controls.HopeRoundButton()
        Me.DungeonLabel4 = New ReaLTaiizor.Controls.DungeonLabel()
        Me.FlowLayoutPanel5 = New System.Windows.Forms.FlowLayoutPanel()
        Me.MaterialDivider1 = New ReaLTaiizor.Controls.MaterialDivider()
        Me.btnChangePin = New ReaLTaiizor.Controls.HopeRoundButton()
        Me.btnClose = New ReaLTaiizor.Controls.HopeRoundButton()
        Me.DungeonLabel3 = New ReaLTaiizor.Controls.DungeonLabel()
        Me.LostPanel1 = New ReaLTaiizor.Controls.LostPanel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.DungeonLabel6 = New ReaLTaiizor.Controls.DungeonLabel()
        Me.lblPinText = New ReaLTaiizor.Controls.DungeonLabel()
        Me.lvLockHide = New ReaLTaiizor.Controls.MaterialListView()
        Me.Category = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Type = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvFavourites = New ReaLTaiizor.Controls.MaterialListView()
        Me.Favourite = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvChannels = New ReaLTaiizor.Controls.MaterialListView()
        Me.Channels = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvCategory = New ReaLTaiizor.Controls.MaterialListView()
        Me.Categories = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.tabBookmark = New System.Windows.Forms.TabPage()
        Me.tlpBMWL = New System.Windows.Forms.TableLayoutPanel()
        Me.flpBookmarks = New System.Windows.Forms.FlowLayoutPanel()
        Me.lblBookmarks = New ReaLTaiizor.Controls.DungeonLabel()
        Me.lvBookmarks = New ReaLTaiizor.Controls.MaterialListView()
        Me.Title = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Position = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Expires = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.flpBookmarkButtons = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnPlayBookmark = New ReaLTaiizor.Controls.HopeRoundButton()
        Me.btnDeleteBookmark = New ReaLTaiizor.Controls.HopeRoundButton()
        Me.btnDeleteAllBookmark = New ReaLTaiizor.Controls.HopeRoundButton()
        Me.gbExpiringBookmarks = New ReaLTaiizor.Controls.HopeGroupBox()
        Me.DungeonLabel8 = New ReaLTaiizor.Controls.DungeonLabel()
        Me.imgExpiringBookmark = New ReaLTaiizor.Controls.HopePictureBox()
        Me.btnCloseBookmark = New ReaLTaiizor.Controls.HopeRoundButton()
        Me.lvWatchlist = New ReaLTaiizor.Controls.MaterialListView()
        Me.col1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.flpWatchlistButtons = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnGotoItem = New ReaLTaiizor.Controls.HopeRoundButton()
        Me.btnDeleteWatchlist = New ReaLTaiizor.Controls.HopeRoundButton()
        Me.btnDeleteAllWatchlist = New ReaLTaiizor.Controls.HopeRoundButton()
        Me.lblWatchlist = New ReaLTaiizor.Controls.DungeonLabel()
        Me.tlpMain.SuspendLayout()
        Me.tbcTabs.SuspendLayout()
        Me.tabFaveLockHide.SuspendLayout()
        Me.tlpFavourites.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.FlowLayoutPanel2.SuspendLayout()
        Me.FlowLayoutPanel3.SuspendLayout()
        Me.FlowLayoutPanel4.SuspendLayout()
        Me.FlowLayoutPanel5.SuspendLayout()
        Me.LostPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.tabBookmark.SuspendLayout()
        Me.tlpBMWL.SuspendLayout()
        Me.flpBookmarks.SuspendLayout()
        Me.flpBookmarkButtons.SuspendLayout()
        Me.gbExpiringBookmarks.SuspendLayout()
        CType(Me.imgExpiringBookmark, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.flpWatchlistButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpMain
        '
        Me.tlpMain.ColumnCount = 3
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpMain.Controls.Add(Me.tbcTabs, 1, 1)
        Me.tlpMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpMain.Location = New System.Drawing.Point(0, 0)
        Me.tlpMain.Name = "tlpMain"
        Me.tlpMain.RowCount = 3
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpMain.Size = New System.Drawing.Size(1371, 741)
        Me.tlpMain.TabIndex = 0
        '
        'tbcTabs
        '
        Me.tbcTabs.ActivePageBackColor = System.Drawing.SystemColors.ActiveCaption
        Me.tbcTabs.ActivePageBorderColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(195, Byte), Integer))
        Me.tbcTabs.ActivePageTextColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer))
        Me.tbcTabs.BaseColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.tbcTabs.Controls.Add(Me.tabFaveLockHide)
        Me.tbcTabs.Controls.Add(Me.tabBookmark)
        Me.tbcTabs.DeactivePageTextColor = System.Drawing.SystemColors.AppWorkspace
        Me.tbcTabs.ItemSize = New System.Drawing.Size(80, 24)
        Me.tbcTabs.Location = New System.Drawing.Point(23, 23)
        Me.tbcTabs.Name = "tbcTabs"
        Me.tbcTabs.PageBackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.tbcTabs.PageEdgeBorderColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.tbcTabs.PageEdgeColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.tbcTabs.SelectedIndex = 0
        Me.tbcTabs.Size = New System.Drawing.Size(1309, 695)
        Me.tbcTabs.TabIndex = 0
        '
        'tabFaveLockHide
        '
        Me.tabFaveLockHide.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.tabFaveLockHide.Controls.Add(Me.tlpFavourites)
        Me.tabFaveLockHide.Location = New System.Drawing.Point(4, 28)
        Me.tabFaveLockHide.Name = "tabFaveLockHide"
        Me.tabFaveLockHide.Padding = New System.Windows.Forms.Padding(3)
        Me.tabFaveLockHide.Size = New System.Drawing.Size(1301, 663)
        Me.tabFaveLockHide.TabIndex = 0
        Me.tabFaveLockHide.Text = "Favourites, Lock and Hide"
        '
        'tlpFavourites
        '
        Me.tlpFavourites.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.tlpFavourites.ColumnCount = 4
        Me.tlpFavourites.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 22.24746!))
        Me.tlpFavourites.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 29.03483!))
        Me.tlpFavourites.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.55679!))
        Me.tlpFavourites.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 23.16091!))
        Me.tlpFavourites.Controls.Add(Me.lblCategories, 0, 0)
        Me.tlpFavourites.Controls.Add(Me.DungeonLabel1, 1, 0)
        Me.tlpFavourites.Controls.Add(Me.DungeonLabel2, 2, 0)
        Me.tlpFavourites.Controls.Add(Me.FlowLayoutPanel1, 0, 2)
        Me.tlpFavourites.Controls.Add(Me.FlowLayoutPanel2, 1, 2)
        Me.tlpFavourites.Controls.Add(Me.FlowLayoutPanel3, 2, 2)
        Me.tlpFavourites.Controls.Add(Me.FlowLayoutPanel4, 3, 2)
        Me.tlpFavourites.Controls.Add(Me.DungeonLabel4, 3, 0)
        Me.tlpFavourites.Controls.Add(Me.FlowLayoutPanel5, 0, 3)
        Me.tlpFavourites.Controls.Add(Me.DungeonLabel3, 3, 3)
        Me.tlpFavourites.Controls.Add(Me.LostPanel1, 1, 3)
        Me.tlpFavourites.Controls.Add(Me.lvLockHide, 2, 1)
        Me.tlpFavourites.Controls.Add(Me.lvFavourites, 3, 1)
        Me.tlpFavourites.Controls.Add(Me.lvChannels, 1, 1)
        Me.tlpFavourites.Controls.Add(Me.lvCategory, 0, 1)
        Me.tlpFavourites.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpFavourites.Location = New System.Drawing.Point(3, 3)
        Me.tlpFavourites.Name = "tlpFavourites"
        Me.tlpFavourites.RowCount = 4
        Me.tlpFavourites.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpFavourites.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpFavourites.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpFavourites.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpFavourites.Size = New System.Drawing.Size(1295, 657)
        Me.tlpFavourites.TabIndex = 2
        '
        'lblCategories
        '
        Me.lblCategories.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblCategories.AutoSize = True
        Me.lblCategories.BackColor = System.Drawing.Color.Transparent
        Me.lblCategories.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.lblCategories.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.lblCategories.Location = New System.Drawing.Point(102, 0)
        Me.lblCategories.Name = "lblCategories"
        Me.lblCategories.Size = New System.Drawing.Size(83, 20)
        Me.lblCategories.TabIndex = 2
        Me.lblCategories.Text = "Categories"
        '
        'DungeonLabel1
        '
        Me.DungeonLabel1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.DungeonLabel1.AutoSize = True
        Me.DungeonLabel1.BackColor = System.Drawing.Color.Transparent
        Me.DungeonLabel1.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.DungeonLabel1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.DungeonLabel1.Location = New System.Drawing.Point(440, 0)
        Me.DungeonLabel1.Name = "DungeonLabel1"
        Me.DungeonLabel1.Size = New System.Drawing.Size(72, 20)
        Me.DungeonLabel1.TabIndex = 3
        Me.DungeonLabel1.Text = "Channels"
        '
        'DungeonLabel2
        '
        Me.DungeonLabel2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.DungeonLabel2.AutoSize = True
        Me.DungeonLabel2.BackColor = System.Drawing.Color.Transparent
        Me.DungeonLabel2.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.DungeonLabel2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.DungeonLabel2.Location = New System.Drawing.Point(728, 0)
        Me.DungeonLabel2.Name = "DungeonLabel2"
        Me.DungeonLabel2.Size = New System.Drawing.Size(201, 20)
        Me.DungeonLabel2.TabIndex = 4
        Me.DungeonLabel2.Text = "Locked / Hidden Categories"
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.btnLockSelected)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnHideSelected)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(3, 447)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(282, 96)
        Me.FlowLayoutPanel1.TabIndex = 9
        '
        'btnLockSelected
        '
        Me.btnLockSelected.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnLockSelected.BorderColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnLockSelected.ButtonType = ReaLTaiizor.Util.HopeButtonType.Custom
        Me.btnLockSelected.DangerColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnLockSelected.DefaultColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnLockSelected.Enabled = False
        Me.btnLockSelected.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.btnLockSelected.HoverTextColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(49, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.btnLockSelected.InfoColor = System.Drawing.Color.FromArgb(CType(CType(144, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnLockSelected.Location = New System.Drawing.Point(3, 3)
        Me.btnLockSelected.Name = "btnLockSelected"
        Me.btnLockSelected.PrimaryColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnLockSelected.Size = New System.Drawing.Size(147, 40)
        Me.btnLockSelected.SuccessColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(58, Byte), Integer))
        Me.btnLockSelected.TabIndex = 10
        Me.btnLockSelected.TabStop = False
        Me.btnLockSelected.Text = "Lock Selected"
        Me.btnLockSelected.TextColor = System.Drawing.Color.White
        Me.btnLockSelected.WarningColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(60, Byte), Integer))
        '
        'btnHideSelected
        '
        Me.btnHideSelected.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnHideSelected.BorderColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnHideSelected.ButtonType = ReaLTaiizor.Util.HopeButtonType.Custom
        Me.btnHideSelected.DangerColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnHideSelected.DefaultColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnHideSelected.Enabled = False
        Me.btnHideSelected.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.btnHideSelected.HoverTextColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(49, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.btnHideSelected.InfoColor = System.Drawing.Color.FromArgb(CType(CType(144, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnHideSelected.Location = New System.Drawing.Point(3, 49)
        Me.btnHideSelected.Name = "btnHideSelected"
        Me.btnHideSelected.PrimaryColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnHideSelected.Size = New System.Drawing.Size(147, 40)
        Me.btnHideSelected.SuccessColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(58, Byte), Integer))
        Me.btnHideSelected.TabIndex = 0
        Me.btnHideSelected.TabStop = False
        Me.btnHideSelected.Text = "Hide Selected"
        Me.btnHideSelected.TextColor = System.Drawing.Color.White
        Me.btnHideSelected.WarningColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(60, Byte), Integer))
        '
        'FlowLayoutPanel2
        '
        Me.FlowLayoutPanel2.Controls.Add(Me.btnFavouriteSelected)
        Me.FlowLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel2.Location = New System.Drawing.Point(291, 447)
        Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        Me.FlowLayoutPanel2.Size = New System.Drawing.Size(370, 96)
        Me.FlowLayoutPanel2.TabIndex = 12
        '
        'btnFavouriteSelected
        '
        Me.btnFavouriteSelected.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnFavouriteSelected.BorderColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnFavouriteSelected.ButtonType = ReaLTaiizor.Util.HopeButtonType.Custom
        Me.btnFavouriteSelected.DangerColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnFavouriteSelected.DefaultColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnFavouriteSelected.Enabled = False
        Me.btnFavouriteSelected.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.btnFavouriteSelected.HoverTextColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(49, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.btnFavouriteSelected.InfoColor = System.Drawing.Color.FromArgb(CType(CType(144, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnFavouriteSelected.Location = New System.Drawing.Point(3, 3)
        Me.btnFavouriteSelected.Name = "btnFavouriteSelected"
        Me.btnFavouriteSelected.PrimaryColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnFavouriteSelected.Size = New System.Drawing.Size(181, 40)
        Me.btnFavouriteSelected.SuccessColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(58, Byte), Integer))
        Me.btnFavouriteSelected.TabIndex = 11
        Me.btnFavouriteSelected.TabStop = False
        Me.btnFavouriteSelected.Text = "Favourite Selected"
        Me.btnFavouriteSelected.TextColor = System.Drawing.Color.White
        Me.btnFavouriteSelected.WarningColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(60, Byte), Integer))
        '
        'FlowLayoutPanel3
        '
        Me.FlowLayoutPanel3.Controls.Add(Me.btnUnlockUnhideSelected)
        Me.FlowLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel3.Location = New System.Drawing.Point(667, 447)
        Me.FlowLayoutPanel3.Name = "FlowLayoutPanel3"
        Me.FlowLayoutPanel3.Size = New System.Drawing.Size(324, 96)
        Me.FlowLayoutPanel3.TabIndex = 13
        '
        'btnUnlockUnhideSelected
        '
        Me.btnUnlockUnhideSelected.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnUnlockUnhideSelected.BorderColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnUnlockUnhideSelected.ButtonType = ReaLTaiizor.Util.HopeButtonType.Custom
        Me.btnUnlockUnhideSelected.DangerColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnUnlockUnhideSelected.DefaultColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnUnlockUnhideSelected.Enabled = False
        Me.btnUnlockUnhideSelected.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.btnUnlockUnhideSelected.HoverTextColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(49, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.btnUnlockUnhideSelected.InfoColor = System.Drawing.Color.FromArgb(CType(CType(144, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnUnlockUnhideSelected.Location = New System.Drawing.Point(3, 3)
        Me.btnUnlockUnhideSelected.Name = "btnUnlockUnhideSelected"
        Me.btnUnlockUnhideSelected.PrimaryColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnUnlockUnhideSelected.Size = New System.Drawing.Size(231, 40)
        Me.btnUnlockUnhideSelected.SuccessColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(58, Byte), Integer))
        Me.btnUnlockUnhideSelected.TabIndex = 12
        Me.btnUnlockUnhideSelected.TabStop = False
        Me.btnUnlockUnhideSelected.Text = "Unlock / Unhide Selected"
        Me.btnUnlockUnhideSelected.TextColor = System.Drawing.Color.White
        Me.btnUnlockUnhideSelected.WarningColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(60, Byte), Integer))
        '
        'FlowLayoutPanel4
        '
        Me.FlowLayoutPanel4.Controls.Add(Me.btnUnfavouriteSelected)
        Me.FlowLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel4.Location = New System.Drawing.Point(997, 447)
        Me.FlowLayoutPanel4.Name = "FlowLayoutPanel4"
        Me.FlowLayoutPanel4.Size = New System.Drawing.Size(295, 96)
        Me.FlowLayoutPanel4.TabIndex = 15
        '
        'btnUnfavouriteSelected
        '
        Me.btnUnfavouriteSelected.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnUnfavouriteSelected.BorderColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnUnfavouriteSelected.ButtonType = ReaLTaiizor.Util.HopeButtonType.Custom
        Me.btnUnfavouriteSelected.DangerColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnUnfavouriteSelected.DefaultColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnUnfavouriteSelected.Enabled = False
        Me.btnUnfavouriteSelected.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.btnUnfavouriteSelected.HoverTextColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(49, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.btnUnfavouriteSelected.InfoColor = System.Drawing.Color.FromArgb(CType(CType(144, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnUnfavouriteSelected.Location = New System.Drawing.Point(3, 3)
        Me.btnUnfavouriteSelected.Name = "btnUnfavouriteSelected"
        Me.btnUnfavouriteSelected.PrimaryColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnUnfavouriteSelected.Size = New System.Drawing.Size(199, 40)
        Me.btnUnfavouriteSelected.SuccessColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(58, Byte), Integer))
        Me.btnUnfavouriteSelected.TabIndex = 13
        Me.btnUnfavouriteSelected.TabStop = False
        Me.btnUnfavouriteSelected.Text = "Unfavourite Selected"
        Me.btnUnfavouriteSelected.TextColor = System.Drawing.Color.White
        Me.btnUnfavouriteSelected.WarningColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(60, Byte), Integer))
        '
        'DungeonLabel4
        '
        Me.DungeonLabel4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.DungeonLabel4.AutoSize = True
        Me.DungeonLabel4.BackColor = System.Drawing.Color.Transparent
        Me.DungeonLabel4.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.DungeonLabel4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.DungeonLabel4.Location = New System.Drawing.Point(1073, 0)
        Me.DungeonLabel4.Name = "DungeonLabel4"
        Me.DungeonLabel4.Size = New System.Drawing.Size(142, 20)
        Me.DungeonLabel4.TabIndex = 6
        Me.DungeonLabel4.Text = "Favourite Channels"
        '
        'FlowLayoutPanel5
        '
        Me.FlowLayoutPanel5.Controls.Add(Me.MaterialDivider1)
        Me.FlowLayoutPanel5.Controls.Add(Me.btnChangePin)
        Me.FlowLayoutPanel5.Controls.Add(Me.btnClose)
        Me.FlowLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel5.Location = New System.Drawing.Point(3, 549)
        Me.FlowLayoutPanel5.Name = "FlowLayoutPanel5"
        Me.FlowLayoutPanel5.Size = New System.Drawing.Size(282, 114)
        Me.FlowLayoutPanel5.TabIndex = 17
        '
        'MaterialDivider1
        '
        Me.MaterialDivider1.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MaterialDivider1.Depth = 0
        Me.MaterialDivider1.Location = New System.Drawing.Point(3, 3)
        Me.MaterialDivider1.MouseState = ReaLTaiizor.Helper.MaterialDrawHelper.MaterialMouseState.OUT
        Me.MaterialDivider1.Name = "MaterialDivider1"
        Me.MaterialDivider1.Size = New System.Drawing.Size(284, 10)
        Me.MaterialDivider1.TabIndex = 19
        Me.MaterialDivider1.Text = "MaterialDivider1"
        '
        'btnChangePin
        '
        Me.btnChangePin.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnChangePin.BorderColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnChangePin.ButtonType = ReaLTaiizor.Util.HopeButtonType.Custom
        Me.btnChangePin.DangerColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnChangePin.DefaultColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnChangePin.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.btnChangePin.HoverTextColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(49, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.btnChangePin.InfoColor = System.Drawing.Color.FromArgb(CType(CType(144, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnChangePin.Location = New System.Drawing.Point(3, 19)
        Me.btnChangePin.Name = "btnChangePin"
        Me.btnChangePin.PrimaryColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnChangePin.Size = New System.Drawing.Size(147, 40)
        Me.btnChangePin.SuccessColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(58, Byte), Integer))
        Me.btnChangePin.TabIndex = 11
        Me.btnChangePin.TabStop = False
        Me.btnChangePin.Text = "Change PIN"
        Me.btnChangePin.TextColor = System.Drawing.Color.White
        Me.btnChangePin.WarningColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(60, Byte), Integer))
        '
        'btnClose
        '
        Me.btnClose.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnClose.BorderColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnClose.ButtonType = ReaLTaiizor.Util.HopeButtonType.Custom
        Me.btnClose.DangerColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnClose.DefaultColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnClose.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.btnClose.HoverTextColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(49, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.btnClose.InfoColor = System.Drawing.Color.FromArgb(CType(CType(144, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnClose.Location = New System.Drawing.Point(3, 65)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.PrimaryColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnClose.Size = New System.Drawing.Size(147, 40)
        Me.btnClose.SuccessColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(58, Byte), Integer))
        Me.btnClose.TabIndex = 12
        Me.btnClose.TabStop = False
        Me.btnClose.Text = "Close"
        Me.btnClose.TextColor = System.Drawing.Color.White
        Me.btnClose.WarningColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(60, Byte), Integer))
        '
        'DungeonLabel3
        '
        Me.DungeonLabel3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.DungeonLabel3.AutoSize = True
        Me.DungeonLabel3.BackColor = System.Drawing.Color.Transparent
        Me.DungeonLabel3.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.DungeonLabel3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.DungeonLabel3.Location = New System.Drawing.Point(1144, 596)
        Me.DungeonLabel3.Name = "DungeonLabel3"
        Me.DungeonLabel3.Size = New System.Drawing.Size(0, 20)
        Me.DungeonLabel3.TabIndex = 5
        '
        'LostPanel1
        '
        Me.LostPanel1.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.LostPanel1.Controls.Add(Me.TableLayoutPanel2)
        Me.LostPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LostPanel1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.LostPanel1.ForeColor = System.Drawing.Color.White
        Me.LostPanel1.Location = New System.Drawing.Point(291, 549)
        Me.LostPanel1.Name = "LostPanel1"
        Me.LostPanel1.Padding = New System.Windows.Forms.Padding(5)
        Me.LostPanel1.ShowText = False
        Me.LostPanel1.Size = New System.Drawing.Size(370, 114)
        Me.LostPanel1.TabIndex = 18
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.DungeonLabel6, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.lblPinText, 0, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(370, 114)
        Me.TableLayoutPanel2.TabIndex = 16
        '
        'DungeonLabel6
        '
        Me.DungeonLabel6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.DungeonLabel6.AutoSize = True
        Me.DungeonLabel6.BackColor = System.Drawing.Color.Transparent
        Me.DungeonLabel6.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.DungeonLabel6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.DungeonLabel6.Location = New System.Drawing.Point(49, 78)
        Me.DungeonLabel6.Name = "DungeonLabel6"
        Me.DungeonLabel6.Size = New System.Drawing.Size(271, 15)
        Me.DungeonLabel6.TabIndex = 8
        Me.DungeonLabel6.Text = "You can get PIN Support on the Telegram Channel"
        '
        'lblPinText
        '
        Me.lblPinText.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblPinText.AutoSize = True
        Me.lblPinText.BackColor = System.Drawing.Color.Transparent
        Me.lblPinText.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.lblPinText.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.lblPinText.Location = New System.Drawing.Point(155, 20)
        Me.lblPinText.Name = "lblPinText"
        Me.lblPinText.Size = New System.Drawing.Size(59, 17)
        Me.lblPinText.TabIndex = 7
        Me.lblPinText.Text = "Pin Stuff"
        Me.lblPinText.Visible = False
        '
        'lvLockHide
        '
        Me.lvLockHide.AutoSizeTable = False
        Me.lvLockHide.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lvLockHide.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvLockHide.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Category, Me.Type})
        Me.lvLockHide.Depth = 0
        Me.lvLockHide.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvLockHide.FullRowSelect = True
        Me.lvLockHide.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvLockHide.Location = New System.Drawing.Point(667, 23)
        Me.lvLockHide.MinimumSize = New System.Drawing.Size(200, 100)
        Me.lvLockHide.MouseLocation = New System.Drawing.Point(-1, -1)
        Me.lvLockHide.MouseState = ReaLTaiizor.Helper.MaterialDrawHelper.MaterialMouseState.[IN]
        Me.lvLockHide.Name = "lvLockHide"
        Me.lvLockHide.OwnerDraw = True
        Me.lvLockHide.Size = New System.Drawing.Size(324, 418)
        Me.lvLockHide.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvLockHide.TabIndex = 11
        Me.lvLockHide.UseCompatibleStateImageBehavior = False
        Me.lvLockHide.View = System.Windows.Forms.View.Details
        '
        'Category
        '
        Me.Category.Text = "Category"
        Me.Category.Width = 80
        '
        'Type
        '
        Me.Type.Text = "Lock/Hide"
        Me.Type.Width = 3
        '
        'lvFavourites
        '
        Me.lvFavourites.AutoSizeTable = False
        Me.lvFavourites.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lvFavourites.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvFavourites.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Favourite})
        Me.lvFavourites.Depth = 0
        Me.lvFavourites.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvFavourites.FullRowSelect = True
        Me.lvFavourites.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvFavourites.Location = New System.Drawing.Point(997, 23)
        Me.lvFavourites.MinimumSize = New System.Drawing.Size(200, 100)
        Me.lvFavourites.MouseLocation = New System.Drawing.Point(-1, -1)
        Me.lvFavourites.MouseState = ReaLTaiizor.Helper.MaterialDrawHelper.MaterialMouseState.[IN]
        Me.lvFavourites.Name = "lvFavourites"
        Me.lvFavourites.OwnerDraw = True
        Me.lvFavourites.Size = New System.Drawing.Size(295, 418)
        Me.lvFavourites.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvFavourites.TabIndex = 14
        Me.lvFavourites.UseCompatibleStateImageBehavior = False
        Me.lvFavourites.View = System.Windows.Forms.View.Details
        '
        'Favourite
        '
        Me.Favourite.Text = "Favourite"
        Me.Favourite.Width = 80
        '
        'lvChannels
        '
        Me.lvChannels.AutoSizeTable = False
        Me.lvChannels.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lvChannels.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvChannels.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Channels})
        Me.lvChannels.Depth = 0
        Me.lvChannels.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvChannels.FullRowSelect = True
        Me.lvChannels.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvChannels.Location = New System.Drawing.Point(291, 23)
        Me.lvChannels.MinimumSize = New System.Drawing.Size(200, 100)
        Me.lvChannels.MouseLocation = New System.Drawing.Point(-1, -1)
        Me.lvChannels.MouseState = ReaLTaiizor.Helper.MaterialDrawHelper.MaterialMouseState.[IN]
        Me.lvChannels.Name = "lvChannels"
        Me.lvChannels.OwnerDraw = True
        Me.lvChannels.Size = New System.Drawing.Size(370, 418)
        Me.lvChannels.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvChannels.TabIndex = 10
        Me.lvChannels.UseCompatibleStateImageBehavior = False
        Me.lvChannels.View = System.Windows.Forms.View.Details
        '
        'Channels
        '
        Me.Channels.Width = 70
        '
        'lvCategory
        '
        Me.lvCategory.AutoSizeTable = False
        Me.lvCategory.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lvCategory.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvCategory.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Categories})
        Me.lvCategory.Depth = 0
        Me.lvCategory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvCategory.FullRowSelect = True
        Me.lvCategory.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvCategory.Location = New System.Drawing.Point(3, 23)
        Me.lvCategory.MinimumSize = New System.Drawing.Size(200, 100)
        Me.lvCategory.MouseLocation = New System.Drawing.Point(-1, -1)
        Me.lvCategory.MouseState = ReaLTaiizor.Helper.MaterialDrawHelper.MaterialMouseState.[IN]
        Me.lvCategory.Name = "lvCategory"
        Me.lvCategory.OwnerDraw = True
        Me.lvCategory.Size = New System.Drawing.Size(282, 418)
        Me.lvCategory.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvCategory.TabIndex = 8
        Me.lvCategory.UseCompatibleStateImageBehavior = False
        Me.lvCategory.View = System.Windows.Forms.View.Details
        '
        'Categories
        '
        Me.Categories.Width = 80
        '
        'tabBookmark
        '
        Me.tabBookmark.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.tabBookmark.Controls.Add(Me.tlpBMWL)
        Me.tabBookmark.Location = New System.Drawing.Point(4, 28)
        Me.tabBookmark.Name = "tabBookmark"
        Me.tabBookmark.Padding = New System.Windows.Forms.Padding(3)
        Me.tabBookmark.Size = New System.Drawing.Size(1301, 663)
        Me.tabBookmark.TabIndex = 1
        Me.tabBookmark.Text = "Bookmarks & Watchlists"
        '
        'tlpBMWL
        '
        Me.tlpBMWL.ColumnCount = 1
        Me.tlpBMWL.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpBMWL.Controls.Add(Me.flpBookmarks, 0, 0)
        Me.tlpBMWL.Controls.Add(Me.flpBookmarkButtons, 0, 1)
        Me.tlpBMWL.Controls.Add(Me.btnCloseBookmark, 0, 5)
        Me.tlpBMWL.Controls.Add(Me.lvWatchlist, 0, 3)
        Me.tlpBMWL.Controls.Add(Me.flpWatchlistButtons, 0, 4)
        Me.tlpBMWL.Controls.Add(Me.lblWatchlist, 0, 2)
        Me.tlpBMWL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpBMWL.Location = New System.Drawing.Point(3, 3)
        Me.tlpBMWL.Name = "tlpBMWL"
        Me.tlpBMWL.RowCount = 6
        Me.tlpBMWL.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 27.89855!))
        Me.tlpBMWL.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.07752!))
        Me.tlpBMWL.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.961241!))
        Me.tlpBMWL.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 39.37985!))
        Me.tlpBMWL.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.457364!))
        Me.tlpBMWL.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.302325!))
        Me.tlpBMWL.Size = New System.Drawing.Size(1295, 657)
        Me.tlpBMWL.TabIndex = 1
        '
        'flpBookmarks
        '
        Me.flpBookmarks.Controls.Add(Me.lblBookmarks)
        Me.flpBookmarks.Controls.Add(Me.lvBookmarks)
        Me.flpBookmarks.Dock = System.Windows.Forms.DockStyle.Fill
        Me.flpBookmarks.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.flpBookmarks.Location = New System.Drawing.Point(3, 3)
        Me.flpBookmarks.Name = "flpBookmarks"
        Me.flpBookmarks.Size = New System.Drawing.Size(1289, 175)
        Me.flpBookmarks.TabIndex = 0
        '
        'lblBookmarks
        '
        Me.lblBookmarks.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblBookmarks.AutoSize = True
        Me.lblBookmarks.BackColor = System.Drawing.Color.Transparent
        Me.lblBookmarks.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.lblBookmarks.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.lblBookmarks.Location = New System.Drawing.Point(3, 0)
        Me.lblBookmarks.Name = "lblBookmarks"
        Me.lblBookmarks.Size = New System.Drawing.Size(88, 20)
        Me.lblBookmarks.TabIndex = 3
        Me.lblBookmarks.Text = "Bookmarks"
        '
        'lvBookmarks
        '
        Me.lvBookmarks.AutoSizeTable = False
        Me.lvBookmarks.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lvBookmarks.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvBookmarks.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Title, Me.Position, Me.Expires})
        Me.lvBookmarks.Depth = 0
        Me.lvBookmarks.FullRowSelect = True
        Me.lvBookmarks.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Clickable
        Me.lvBookmarks.Location = New System.Drawing.Point(3, 23)
        Me.lvBookmarks.MinimumSize = New System.Drawing.Size(200, 100)
        Me.lvBookmarks.MouseLocation = New System.Drawing.Point(-1, -1)
        Me.lvBookmarks.MouseState = ReaLTaiizor.Helper.MaterialDrawHelper.MaterialMouseState.[IN]
        Me.lvBookmarks.MultiSelect = False
        Me.lvBookmarks.Name = "lvBookmarks"
        Me.lvBookmarks.OwnerDraw = True
        Me.lvBookmarks.Size = New System.Drawing.Size(1012, 137)
        Me.lvBookmarks.TabIndex = 4
        Me.lvBookmarks.UseCompatibleStateImageBehavior = False
        Me.lvBookmarks.View = System.Windows.Forms.View.Details
        '
        'Title
        '
        Me.Title.Text = "Title"
        Me.Title.Width = 700
        '
        'Position
        '
        Me.Position.Text = "Position"
        Me.Position.Width = 130
        '
        'Expires
        '
        Me.Expires.Text = "Expires"
        Me.Expires.Width = 150
        '
        'flpBookmarkButtons
        '
        Me.flpBookmarkButtons.Controls.Add(Me.btnPlayBookmark)
        Me.flpBookmarkButtons.Controls.Add(Me.btnDeleteBookmark)
        Me.flpBookmarkButtons.Controls.Add(Me.btnDeleteAllBookmark)
        Me.flpBookmarkButtons.Controls.Add(Me.gbExpiringBookmarks)
        Me.flpBookmarkButtons.Dock = System.Windows.Forms.DockStyle.Fill
        Me.flpBookmarkButtons.Location = New System.Drawing.Point(3, 184)
        Me.flpBookmarkButtons.Name = "flpBookmarkButtons"
        Me.flpBookmarkButtons.Size = New System.Drawing.Size(1289, 59)
        Me.flpBookmarkButtons.TabIndex = 1
        '
        'btnPlayBookmark
        '
        Me.btnPlayBookmark.BorderColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnPlayBookmark.ButtonType = ReaLTaiizor.Util.HopeButtonType.Custom
        Me.btnPlayBookmark.DangerColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnPlayBookmark.DefaultColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnPlayBookmark.Enabled = False
        Me.btnPlayBookmark.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.btnPlayBookmark.HoverTextColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(49, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.btnPlayBookmark.InfoColor = System.Drawing.Color.FromArgb(CType(CType(144, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnPlayBookmark.Location = New System.Drawing.Point(3, 3)
        Me.btnPlayBookmark.Name = "btnPlayBookmark"
        Me.btnPlayBookmark.PrimaryColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnPlayBookmark.Size = New System.Drawing.Size(105, 40)
        Me.btnPlayBookmark.SuccessColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(58, Byte), Integer))
        Me.btnPlayBookmark.TabIndex = 0
        Me.btnPlayBookmark.Text = "Play"
        Me.btnPlayBookmark.TextColor = System.Drawing.Color.White
        Me.btnPlayBookmark.WarningColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(60, Byte), Integer))
        '
        'btnDeleteBookmark
        '
        Me.btnDeleteBookmark.BorderColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnDeleteBookmark.ButtonType = ReaLTaiizor.Util.HopeButtonType.Custom
        Me.btnDeleteBookmark.DangerColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnDeleteBookmark.DefaultColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnDeleteBookmark.Enabled = False
        Me.btnDeleteBookmark.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.btnDeleteBookmark.HoverTextColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(49, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.btnDeleteBookmark.InfoColor = System.Drawing.Color.FromArgb(CType(CType(144, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnDeleteBookmark.Location = New System.Drawing.Point(114, 3)
        Me.btnDeleteBookmark.Name = "btnDeleteBookmark"
        Me.btnDeleteBookmark.PrimaryColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnDeleteBookmark.Size = New System.Drawing.Size(106, 40)
        Me.btnDeleteBookmark.SuccessColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(58, Byte), Integer))
        Me.btnDeleteBookmark.TabIndex = 1
        Me.btnDeleteBookmark.Text = "Delete"
        Me.btnDeleteBookmark.TextColor = System.Drawing.Color.White
        Me.btnDeleteBookmark.WarningColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(60, Byte), Integer))
        '
        'btnDeleteAllBookmark
        '
        Me.btnDeleteAllBookmark.BorderColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnDeleteAllBookmark.ButtonType = ReaLTaiizor.Util.HopeButtonType.Custom
        Me.btnDeleteAllBookmark.DangerColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnDeleteAllBookmark.DefaultColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnDeleteAllBookmark.Enabled = False
        Me.btnDeleteAllBookmark.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.btnDeleteAllBookmark.HoverTextColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(49, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.btnDeleteAllBookmark.InfoColor = System.Drawing.Color.FromArgb(CType(CType(144, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnDeleteAllBookmark.Location = New System.Drawing.Point(226, 3)
        Me.btnDeleteAllBookmark.Name = "btnDeleteAllBookmark"
        Me.btnDeleteAllBookmark.PrimaryColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnDeleteAllBookmark.Size = New System.Drawing.Size(121, 40)
        Me.btnDeleteAllBookmark.SuccessColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(58, Byte), Integer))
        Me.btnDeleteAllBookmark.TabIndex = 2
        Me.btnDeleteAllBookmark.Text = "Delete All"
        Me.btnDeleteAllBookmark.TextColor = System.Drawing.Color.White
        Me.btnDeleteAllBookmark.WarningColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(60, Byte), Integer))
        '
        'gbExpiringBookmarks
        '
        Me.gbExpiringBookmarks.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.gbExpiringBookmarks.BorderColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.gbExpiringBookmarks.Controls.Add(Me.DungeonLabel8)
        Me.gbExpiringBookmarks.Controls.Add(Me.imgExpiringBookmark)
        Me.gbExpiringBookmarks.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.gbExpiringBookmarks.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(49, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gbExpiringBookmarks.LineColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.gbExpiringBookmarks.Location = New System.Drawing.Point(630, 3)
        Me.gbExpiringBookmarks.Margin = New System.Windows.Forms.Padding(280, 3, 3, 3)
        Me.gbExpiringBookmarks.Name = "gbExpiringBookmarks"
        Me.gbExpiringBookmarks.ShowText = False
        Me.gbExpiringBookmarks.Size = New System.Drawing.Size(392, 40)
        Me.gbExpiringBookmarks.TabIndex = 4
        Me.gbExpiringBookmarks.TabStop = False
        Me.gbExpiringBookmarks.ThemeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gbExpiringBookmarks.Visible = False
        '
        'DungeonLabel8
        '
        Me.DungeonLabel8.AutoSize = True
        Me.DungeonLabel8.BackColor = System.Drawing.Color.Transparent
        Me.DungeonLabel8.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.DungeonLabel8.ForeColor = System.Drawing.Color.White
        Me.DungeonLabel8.Location = New System.Drawing.Point(44, 4)
        Me.DungeonLabel8.Name = "DungeonLabel8"
        Me.DungeonLabel8.Size = New System.Drawing.Size(338, 20)
        Me.DungeonLabel8.TabIndex = 1
        Me.DungeonLabel8.Text = "You have Bookmarks expiring in the next few days"
        '
        'imgExpiringBookmark
        '
        Me.imgExpiringBookmark.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.imgExpiringBookmark.Image = My.Resources.Resources.sub_warning
        Me.imgExpiringBookmark.Location = New System.Drawing.Point(6, 4)
        Me.imgExpiringBookmark.Name = "imgExpiringBookmark"
        Me.imgExpiringBookmark.PixelOffsetType = System.Drawing.Drawing2D.PixelOffsetMode.HighQuality
        Me.imgExpiringBookmark.Size = New System.Drawing.Size(32, 32)
        Me.imgExpiringBookmark.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.imgExpiringBookmark.SmoothingType = System.Drawing.Drawing2D.SmoothingMode.HighQuality
        Me.imgExpiringBookmark.TabIndex = 0
        Me.imgExpiringBookmark.TabStop = False
        Me.imgExpiringBookmark.TextRenderingType = System.Drawing.Text.TextRenderingHint.ClearTypeGridFit
        '
        'btnCloseBookmark
        '
        Me.btnCloseBookmark.BorderColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnCloseBookmark.ButtonType = ReaLTaiizor.Util.HopeButtonType.Custom
        Me.btnCloseBookmark.DangerColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnCloseBookmark.DefaultColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnCloseBookmark.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.btnCloseBookmark.HoverTextColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(49, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.btnCloseBookmark.InfoColor = System.Drawing.Color.FromArgb(CType(CType(144, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnCloseBookmark.Location = New System.Drawing.Point(3, 597)
        Me.btnCloseBookmark.Name = "btnCloseBookmark"
        Me.btnCloseBookmark.PrimaryColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnCloseBookmark.Size = New System.Drawing.Size(108, 40)
        Me.btnCloseBookmark.SuccessColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(58, Byte), Integer))
        Me.btnCloseBookmark.TabIndex = 2
        Me.btnCloseBookmark.Text = "Close"
        Me.btnCloseBookmark.TextColor = System.Drawing.Color.White
        Me.btnCloseBookmark.WarningColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(60, Byte), Integer))
        '
        'lvWatchlist
        '
        Me.lvWatchlist.AutoSizeTable = False
        Me.lvWatchlist.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lvWatchlist.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvWatchlist.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.col1})
        Me.lvWatchlist.Depth = 0
        Me.lvWatchlist.FullRowSelect = True
        Me.lvWatchlist.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Clickable
        Me.lvWatchlist.Location = New System.Drawing.Point(3, 281)
        Me.lvWatchlist.MinimumSize = New System.Drawing.Size(200, 100)
        Me.lvWatchlist.MouseLocation = New System.Drawing.Point(-1, -1)
        Me.lvWatchlist.MouseState = ReaLTaiizor.Helper.MaterialDrawHelper.MaterialMouseState.[IN]
        Me.lvWatchlist.MultiSelect = False
        Me.lvWatchlist.Name = "lvWatchlist"
        Me.lvWatchlist.OwnerDraw = True
        Me.lvWatchlist.Size = New System.Drawing.Size(641, 235)
        Me.lvWatchlist.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvWatchlist.TabIndex = 4
        Me.lvWatchlist.UseCompatibleStateImageBehavior = False
        Me.lvWatchlist.View = System.Windows.Forms.View.Details
        '
        'col1
        '
        Me.col1.Text = "Title"
        Me.col1.Width = 500
        '
        'flpWatchlistButtons
        '
        Me.flpWatchlistButtons.Controls.Add(Me.btnGotoItem)
        Me.flpWatchlistButtons.Controls.Add(Me.btnDeleteWatchlist)
        Me.flpWatchlistButtons.Controls.Add(Me.btnDeleteAllWatchlist)
        Me.flpWatchlistButtons.Dock = System.Windows.Forms.DockStyle.Fill
        Me.flpWatchlistButtons.Location = New System.Drawing.Point(3, 536)
        Me.flpWatchlistButtons.Name = "flpWatchlistButtons"
        Me.flpWatchlistButtons.Size = New System.Drawing.Size(1289, 55)
        Me.flpWatchlistButtons.TabIndex = 5
        '
        'btnGotoItem
        '
        Me.btnGotoItem.BorderColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnGotoItem.ButtonType = ReaLTaiizor.Util.HopeButtonType.Custom
        Me.btnGotoItem.DangerColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnGotoItem.DefaultColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnGotoItem.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.btnGotoItem.HoverTextColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(49, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.btnGotoItem.InfoColor = System.Drawing.Color.FromArgb(CType(CType(144, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnGotoItem.Location = New System.Drawing.Point(3, 3)
        Me.btnGotoItem.Name = "btnGotoItem"
        Me.btnGotoItem.PrimaryColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnGotoItem.Size = New System.Drawing.Size(105, 40)
        Me.btnGotoItem.SuccessColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(58, Byte), Integer))
        Me.btnGotoItem.TabIndex = 0
        Me.btnGotoItem.Text = "Go to"
        Me.btnGotoItem.TextColor = System.Drawing.Color.White
        Me.btnGotoItem.WarningColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(60, Byte), Integer))
        '
        'btnDeleteWatchlist
        '
        Me.btnDeleteWatchlist.BorderColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnDeleteWatchlist.ButtonType = ReaLTaiizor.Util.HopeButtonType.Custom
        Me.btnDeleteWatchlist.DangerColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnDeleteWatchlist.DefaultColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnDeleteWatchlist.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.btnDeleteWatchlist.HoverTextColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(49, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.btnDeleteWatchlist.InfoColor = System.Drawing.Color.FromArgb(CType(CType(144, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnDeleteWatchlist.Location = New System.Drawing.Point(114, 3)
        Me.btnDeleteWatchlist.Name = "btnDeleteWatchlist"
        Me.btnDeleteWatchlist.PrimaryColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnDeleteWatchlist.Size = New System.Drawing.Size(106, 40)
        Me.btnDeleteWatchlist.SuccessColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(58, Byte), Integer))
        Me.btnDeleteWatchlist.TabIndex = 1
        Me.btnDeleteWatchlist.Text = "Delete"
        Me.btnDeleteWatchlist.TextColor = System.Drawing.Color.White
        Me.btnDeleteWatchlist.WarningColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(60, Byte), Integer))
        '
        'btnDeleteAllWatchlist
        '
        Me.btnDeleteAllWatchlist.BorderColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnDeleteAllWatchlist.ButtonType = ReaLTaiizor.Util.HopeButtonType.Custom
        Me.btnDeleteAllWatchlist.DangerColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnDeleteAllWatchlist.DefaultColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnDeleteAllWatchlist.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.btnDeleteAllWatchlist.HoverTextColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(49, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.btnDeleteAllWatchlist.InfoColor = System.Drawing.Color.FromArgb(CType(CType(144, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnDeleteAllWatchlist.Location = New System.Drawing.Point(226, 3)
        Me.btnDeleteAllWatchlist.Name = "btnDeleteAllWatchlist"
        Me.btnDeleteAllWatchlist.PrimaryColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnDeleteAllWatchlist.Size = New System.Drawing.Size(121, 40)
        Me.btnDeleteAllWatchlist.SuccessColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(58, Byte), Integer))
        Me.btnDeleteAllWatchlist.TabIndex = 2
        Me.btnDeleteAllWatchlist.Text = "Delete All"
        Me.btnDeleteAllWatchlist.TextColor = System.Drawing.Color.White
        Me.btnDeleteAllWatchlist.WarningColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(60, Byte), Integer))
        '
        'lblWatchlist
        '
        Me.lblWatchlist.AutoSize = True
        Me.lblWatchlist.BackColor = System.Drawing.Color.Transparent
        Me.lblWatchlist.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.lblWatchlist.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.lblWatchlist.Location = New System.Drawing.Point(3, 246)
        Me.lblWatchlist.Name = "lblWatchlist"
        Me.lblWatchlist.Size = New System.Drawing.Size(74, 20)
        Me.lblWatchlist.TabIndex = 3
        Me.lblWatchlist.Text = "Watchlist"
        '
        'channelmanager
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.ClientSize = New System.Drawing.Size(1371, 741)
        Me.Controls.Add(Me.tlpMain)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "channelmanager"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Manage Favourites, Bookmarks & Watchlist"
        Me.tlpMain.ResumeLayout(False)
        Me.tbcTabs.ResumeLayout(False)
        Me.tabFaveLockHide.ResumeLayout(False)
        Me.tlpFavourites.ResumeLayout(False)
        Me.tlpFavourites.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel2.ResumeLayout(False)
        Me.FlowLayoutPanel3.ResumeLayout(False)
        Me.FlowLayoutPanel4.ResumeLayout(False)
        Me.FlowLayoutPanel5.ResumeLayout(False)
        Me.LostPanel1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.tabBookmark.ResumeLayout(False)
        Me.tlpBMWL.ResumeLayout(False)
        Me.tlpBMWL.PerformLayout()
        Me.flpBookmarks.ResumeLayout(False)
        Me.flpBookmarks.PerformLayout()
        Me.flpBookmarkButtons.ResumeLayout(False)
        Me.gbExpiringBookmarks.ResumeLayout(False)
        Me.gbExpiringBookmarks.PerformLayout()
        CType(Me.imgExpiringBookmark, System.ComponentModel.ISupportInitialize).EndInit()
        Me.flpWatchlistButtons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tlpMain As Windows.Forms.TableLayoutPanel
    Friend WithEvents tbcTabs As ReaLTaiizor.Controls.DungeonTabPage
    Friend WithEvents tabFaveLockHide As Windows.Forms.TabPage
    Friend WithEvents tabBookmark As Windows.Forms.TabPage
    Friend WithEvents tlpFavourites As Windows.Forms.TableLayoutPanel
    Friend WithEvents lblCategories As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents DungeonLabel1 As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents DungeonLabel2 As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents FlowLayoutPanel1 As Windows.Forms.FlowLayoutPanel
    Friend WithEvents btnLockSelected As ReaLTaiizor.Controls.HopeRoundButton
    Friend WithEvents btnHideSelected As ReaLTaiizor.Controls.HopeRoundButton
    Friend WithEvents FlowLayoutPanel2 As Windows.Forms.FlowLayoutPanel
    Friend WithEvents btnFavouriteSelected As ReaLTaiizor.Controls.HopeRoundButton
    Friend WithEvents FlowLayoutPanel3 As Windows.Forms.FlowLayoutPanel
    Friend WithEvents btnUnlockUnhideSelected As ReaLTaiizor.Controls.HopeRoundButton
    Friend WithEvents FlowLayoutPanel4 As Windows.Forms.FlowLayoutPanel
    Friend WithEvents btnUnfavouriteSelected As ReaLTaiizor.Controls.HopeRoundButton
    Friend WithEvents DungeonLabel4 As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents FlowLayoutPanel5 As Windows.Forms.FlowLayoutPanel
    Friend WithEvents MaterialDivider1 As ReaLTaiizor.Controls.MaterialDivider
    Friend WithEvents btnChangePin As ReaLTaiizor.Controls.HopeRoundButton
    Friend WithEvents btnClose As ReaLTaiizor.Controls.HopeRoundButton
    Friend WithEvents DungeonLabel3 As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents LostPanel1 As ReaLTaiizor.Controls.LostPanel
    Friend WithEvents TableLayoutPanel2 As Windows.Forms.TableLayoutPanel
    Friend WithEvents DungeonLabel6 As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents lblPinText As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents lvLockHide As ReaLTaiizor.Controls.MaterialListView
    Friend WithEvents Category As Windows.Forms.ColumnHeader
    Friend WithEvents Type As Windows.Forms.ColumnHeader
    Friend WithEvents lvFavourites As ReaLTaiizor.Controls.MaterialListView
    Friend WithEvents Favourite As Windows.Forms.ColumnHeader
    Friend WithEvents lvChannels As ReaLTaiizor.Controls.MaterialListView
    Friend WithEvents Channels As Windows.Forms.ColumnHeader
    Friend WithEvents lvCategory As ReaLTaiizor.Controls.MaterialListView
    Friend WithEvents Categories As Windows.Forms.ColumnHeader
    Friend WithEvents tlpBMWL As Windows.Forms.TableLayoutPanel
    Friend WithEvents flpBookmarks As Windows.Forms.FlowLayoutPanel
    Friend WithEvents lblBookmarks As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents lvBookmarks As ReaLTaiizor.Controls.MaterialListView
    Friend WithEvents Title As Windows.Forms.ColumnHeader
    Friend WithEvents Position As Windows.Forms.ColumnHeader
    Friend WithEvents Expires As Windows.Forms.ColumnHeader
    Friend WithEvents flpBookmarkButtons As Windows.Forms.FlowLayoutPanel
    Friend WithEvents btnPlayBookmark As ReaLTaiizor.Controls.HopeRoundButton
    Friend WithEvents btnDeleteBookmark As ReaLTaiizor.Controls.HopeRoundButton
    Friend WithEvents btnDeleteAllBookmark As ReaLTaiizor.Controls.HopeRoundButton
    Friend WithEvents gbExpiringBookmarks As ReaLTaiizor.Controls.HopeGroupBox
    Friend WithEvents DungeonLabel8 As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents imgExpiringBookmark As ReaLTaiizor.Controls.HopePictureBox
    Friend WithEvents btnCloseBookmark As ReaLTaiizor.Controls.HopeRoundButton
    Friend WithEvents lvWatchlist As ReaLTaiizor.Controls.MaterialListView
    Friend WithEvents col1 As Windows.Forms.ColumnHeader
    Friend WithEvents flpWatchlistButtons As Windows.Forms.FlowLayoutPanel
    Friend WithEvents btnGotoItem As ReaLTaiizor.Controls.HopeRoundButton
    Friend WithEvents btnDeleteWatchlist As ReaLTaiizor.Controls.HopeRoundButton
    Friend WithEvents btnDeleteAllWatchlist As ReaLTaiizor.Controls.HopeRoundButton
    Friend WithEvents lblWatchlist As ReaLTaiizor.Controls.DungeonLabel
End Class
